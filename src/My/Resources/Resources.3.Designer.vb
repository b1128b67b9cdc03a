Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    Partial Friend Module Resources
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_BuyukSu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-BuyukSu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_can() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-can", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_cocktail() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-cocktail", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_cocktail1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-cocktail1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_coconut_drink() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-coconut-drink", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_coffee() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-coffee", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_drink() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-drink", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_drink__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-drink (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_energy_drink() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-energy-drink", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_energy_drink__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-energy-drink (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_energy_drink__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-energy-drink (2)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_Enerjiicecegi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-Enerjiicecegi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_İcekaramellatte() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-İcekaramellatte", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_juices() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-juices", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_kahve() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-kahve", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_Kola2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-Kola2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_KucukSu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-KucukSu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_latte_art() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-latte-art", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_latte_art__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-latte-art (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_limonata() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-limonata", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_liquor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-liquor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_meyvelisoda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-meyvelisoda", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_milkshakeCikolata() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-milkshakeCikolata", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_milkshakeCilek() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-milkshakeCilek", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_milsshakecilek2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-milsshakecilek2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_milsshakecilek3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-milsshakecilek3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_nescafe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-nescafe", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_orange_juice() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-orange-juice", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_orange_juice__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-orange-juice (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_sadeSoda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-sadeSoda", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_soda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-soda", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_soft_drink() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-soft-drink", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_soft_drink2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-soft-drink2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_Sogukicecekler() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-Sogukicecekler", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_tea() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-tea", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_tea_cup() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-tea-cup", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_tea_cup__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-tea-cup (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_TurkKahvesi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-TurkKahvesi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_water() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-water", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icecekler_water_bottle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icecekler-water-bottle", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Ico_Kampanyalar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ico_Kampanyalar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icon_no() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_no", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icon_yes() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_yes", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IconArti() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IconArti", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IconArtiHover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IconArtiHover", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IconEksi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IconEksi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IconEksiHover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IconEksiHover", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property igne() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("igne", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property igne22() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("igne22", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ileri() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ileri", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property İleriYil() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("İleriYil", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property information() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("information", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property isik() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("isik", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property isikefek2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("isikefek2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property isikEfektDikey() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("isikEfektDikey", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IzgaraKategori() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IzgaraKategori", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_Adana() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-Adana", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_AdanaSis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-AdanaSis", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_Antrikot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-Antrikot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_Balik() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-Balik", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_Bobrek() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-Bobrek", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_Bonfile() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-Bonfile", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_CigerSis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-CigerSis", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_Doner() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-Doner", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_iskender() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-iskender", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_Karisik() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-Karisik", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_Kofte() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-Kofte", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_Kokorec() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-Kokorec", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_Kuzuincik() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-Kuzuincik", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_KuzuKapama() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-KuzuKapama", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_KuzuKol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-KuzuKol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_KuzuTandir() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-KuzuTandir", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_Pirzola() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-Pirzola", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_Tavuk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-Tavuk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_TavukKanat() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-TavukKanat", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_Tbone() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-Tbone", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property izgaralar_Urfa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("izgaralar-Urfa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_Buğday_Ekmeği() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-Buğday Ekmeği", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_Ekmek() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-Ekmek", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_Kahvaltı_Tabağı1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-Kahvaltı Tabağı1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_kahvaltı_Tabaği2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-kahvaltı Tabaği2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_Kahvaltı_Tabaği3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-Kahvaltı Tabaği3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_Kahvaltı_Tabaği4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-Kahvaltı Tabaği4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_Kahvaltı_Tabağı5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-Kahvaltı Tabağı5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_Kahve() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-Kahve", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_kasar_peyniri() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-kasar peyniri", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_Mısır_Gevreği() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-Mısır Gevreği", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_omlet2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-omlet2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_peynir() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-peynir", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_Rafadan_Yumurta() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-Rafadan Yumurta", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_sandwich() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-sandwich", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_Sebzeli_Yumurta() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-Sebzeli Yumurta", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_Sucuklu_Omlet() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-Sucuklu Omlet", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_Süt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-Süt", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_Süt_Çay_Pogaca() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-Süt Çay Pogaca", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_Süt2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-Süt2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_Tavada_Yumurta() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-Tavada Yumurta", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kahvalti_Yağda_Yumurta() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kahvalti-Yağda Yumurta", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kampanya() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kampanya", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kampanyalar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kampanyalar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property KampanyaSec() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KampanyaSec", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property KapanmamisKart_Hover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KapanmamisKart-Hover", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Kapora() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kapora", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property KartSatis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KartSatis", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property kaydet() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kaydet", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property KayitBasarili() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KayitBasarili", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property key() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property kimlik() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kimlik", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property kisisayisi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kisisayisi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property kofte() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kofte", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property kure() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kure", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
