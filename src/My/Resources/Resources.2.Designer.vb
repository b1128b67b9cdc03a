Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property Corbalar_KellePaca() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Corbalar-KellePaca", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Corbalar_kis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Corbalar-kis", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Corbalar_Mantar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Corbalar-Mantar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Corbalar_Mercimek() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Corbalar-Mercimek", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Corbalar_Sebze() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Corbalar-Sebze", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Corbalar_Sehriye() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Corbalar-Sehriye", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Corbalar_Sogan() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Corbalar-Sogan", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Corbalar_SuluKofte() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Corbalar-SuluKofte", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Corbalar_Tarhana() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Corbalar-Tarhana", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Corbalar_Tavuk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Corbalar-Tavuk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Corbalar_Yayla() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Corbalar-Yayla", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property crystal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("crystal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cucuk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cucuk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property customer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("customer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property customer_review() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("customer-review", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Dash1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Dash1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Dash2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Dash2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Dash21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Dash21", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_backup() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("data-backup", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_recovery() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("data-recovery", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property database() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("database", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete_user() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete-user", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Delete3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Delete3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Delete4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Delete4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property denizurunleri_crab() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("denizurunleri-crab", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property denizurunleri_dish__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("denizurunleri-dish (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property denizurunleri_fish() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("denizurunleri-fish", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property denizurunleri_fish__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("denizurunleri-fish (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property denizurunleri_fish__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("denizurunleri-fish (2)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DenizUrunleri_fishMenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DenizUrunleri-fishMenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property denizurunleri_herring() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("denizurunleri-herring", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DenizUrunleri_Kategori() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DenizUrunleri-Kategori", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property denizurunleri_lobster() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("denizurunleri-lobster", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property denizurunleri_octopus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("denizurunleri-octopus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property denizurunleri_salmon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("denizurunleri-salmon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property denizurunleri_shrimp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("denizurunleri-shrimp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property denizurunleri_shrimp__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("denizurunleri-shrimp (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property denizurunleri_steak() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("denizurunleri-steak", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DenizUrunleriKategori() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DenizUrunleriKategori", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property devirKart_Hover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("devirKart-Hover", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dish() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dish", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dj() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dj", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property doluoda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("doluoda", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DoluOda_Hover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DoluOda-Hover", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Dondurma_ice_cream() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Dondurma-ice-cream", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Dondurma_ice_cream__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Dondurma-ice-cream (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Dondurma_ice_cream__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Dondurma-ice-cream (2)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Dondurma_ice_cream__3_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Dondurma-ice-cream (3)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Dondurma_ice_cream__4_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Dondurma-ice-cream (4)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Dondurma_ice_cream_cone() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Dondurma-ice-cream-cone", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Dondurma_ice_cream_stick() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Dondurma-ice-cream-stick", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property done_list() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("done-list", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property double_arrow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("double-arrow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Down_arrow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Down-arrow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property emoji() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("emoji", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property equalizer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("equalizer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property equalizerMin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("equalizerMin", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property esittir() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("esittir", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Esittir2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Esittir2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property expenses() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("expenses", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property extra_bed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("extra-bed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property eye() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("eye", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property eyehidden() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("eyehidden", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FastFood_burger() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FastFood-burger", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FastFood_CiftkasarliTost() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FastFood-CiftkasarliTost", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FastFood_Cips() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FastFood-Cips", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FastFood_dubleKasarliTost() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FastFood-dubleKasarliTost", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FastFood_HamburgerMenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FastFood-HamburgerMenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FastFood_KarisikTost() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FastFood-KarisikTost", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FastFood_karisiktostMenu1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FastFood-karisiktostMenu1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FastFood_kasaliTost() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FastFood-kasaliTost", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FastFood_KasarliTostMenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FastFood-KasarliTostMenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FastFood_SoganHalkasi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FastFood-SoganHalkasi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FastFood_sucuklutost() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FastFood-sucuklutost", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FastFood_SucukluTostMenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FastFood-SucukluTostMenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FastFood_SucukluTostMenu2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FastFood-SucukluTostMenu2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FastFoodKategori() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FastFoodKategori", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FastFoodKategori1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FastFoodKategori1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property filters() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("filters", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property find() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("find", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fishMenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fishMenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("folder", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property food_menu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("food-menu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GecenAy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GecenAy", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gelecekoda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gelecekoda", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gelecekoda2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gelecekoda2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GenelRapor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GenelRapor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property geri() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("geri", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GeriYil() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GeriYil", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gift() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gift", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GirisKart() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GirisKart", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GirisKart_Hover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GirisKart-Hover", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property give() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("give", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property guncelle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("guncelle", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Guncelle_Odeme() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Guncelle_Odeme", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property guncelle2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("guncelle2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Guncelle3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Guncelle3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Guncelleme_Basarili() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Guncelleme_Basarili", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property guncelleme2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("guncelleme2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hand() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property harmony() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("harmony", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Hata_Icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Hata_Icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property helpdesk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("helpdesk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HesabiKapa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HesabiKapa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HesabiKapat() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HesabiKapat", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Hesap_Kapat() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Hesap Kapat", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Hesapmakinasi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Hesapmakinasi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hide() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hide", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hizliİslemler() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hizliİslemler", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property home() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("home", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property home_button() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("home-button", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icecekler_bira() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-bira", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
