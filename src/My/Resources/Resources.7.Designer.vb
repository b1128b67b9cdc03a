Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    Partial Friend Module Resources

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Uyari_Icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Uyari_Icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property vegetable() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vegetable", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property vertical_bars() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vertical-bars", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property verticalbar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("verticalbar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property volume_Button() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volume_Button", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property volume_Button_Press() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volume_Button_Press", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property volume_high() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volume_high", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property volume_low() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volume_low", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property volume_medium() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volume_medium", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property volume_mute() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volume_mute", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_barbecue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-barbecue", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_barbecue__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-barbecue (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_barbecue__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-barbecue (2)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_beeftek() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-beeftek", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_beeftek2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-beeftek2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_biryani() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-biryani", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_chicken_breast() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-chicken-breast", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_chicken_leg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-chicken-leg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_chinese_food() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-chinese-food", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_corba() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-corba", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_etdurum() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-etdurum", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_etmenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-etmenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_etsis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-etsis", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_food() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-food", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_hotpot1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-hotpot1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_IzgaraKategori() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-IzgaraKategori", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_kasarpeyniri() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-kasarpeyniri", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_kofte() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-kofte", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_kofte1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-kofte1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_korean_bbq() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-korean-bbq", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_makarna() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-makarna", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_makarna2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-makarna2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_MantarliKMakarna() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-MantarliKMakarna", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_mantı() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-mantı", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_mantimenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-mantimenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_meal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-meal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_menemen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-menemen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_Menemen2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-Menemen2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_omlet() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-omlet", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_omlet2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-omlet2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_peynir() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-peynir", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_pizza() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-pizza", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_PizzaMenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-PizzaMenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_porsiyondoner() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-porsiyondoner", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_sigaraBoregi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-sigaraBoregi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_spagetti() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-spagetti", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_steak() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-steak", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_steak__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-steak (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_SuluYemekKategori() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-SuluYemekKategori", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_Tavuk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-Tavuk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_tavuk2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-tavuk2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_TavukluKiremaliMakarna() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-TavukluKiremaliMakarna", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property yemekler_tavuklukremalimakarna() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yemekler-tavuklukremalimakarna", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_TavukMenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-TavukMenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_tavuksis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-tavuksis", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_tavuksis2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-tavuksis2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_tavuksote() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-tavuksote", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_tikka() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-tikka", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yemekler_yakiniku() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yemekler-yakiniku", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Yeni_Odeme() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Yeni_Odeme", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property YeniMasa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("YeniMasa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property yetiskin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yetiskin", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class Resource1

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Sollavio.Resource1", GetType(Resource1).Assembly)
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
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property aktivasyon_01() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("aktivasyon_01", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property aktivasyon_02() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("aktivasyon_02", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property applause_01() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("applause_01", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property applause_02() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("applause_02", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property applause_03() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("applause_03", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property applause_Cocuk_01() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("applause_Cocuk_01", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property applause_Cocuk_02() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("applause_Cocuk_02", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property clock_01() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("clock_01", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property countdown_01() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("countdown_01", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property countdown_20Saniye() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("countdown_20Saniye", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property countdown_fire() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("countdown_fire", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property countdown_robot() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("countdown_robot", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property Gerilim_01() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Gerilim_01", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property Gerilim_02() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Gerilim_02", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property hip_01() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("hip_01", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property hip_02() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("hip_02", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property hip_03() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("hip_03", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property Korku_Gulusu_01() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Korku_Gulusu_01", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property Korku_Gulusu_02() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Korku_Gulusu_02", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property scratch_01() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("scratch_01", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property scratch_02() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("scratch_02", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property scratch_03() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("scratch_03", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property scratch_04() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("scratch_04", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property scratch_05() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("scratch_05", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property scratch_06() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("scratch_06", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend Shared ReadOnly Property scratch_07() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("scratch_07", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
    End Class
End Namespace
