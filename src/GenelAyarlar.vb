''' <summary>
''' Holds one shared limit, the maximum number of quick products.
''' </summary>
Public Module GenelAyarlar
    Public Const MAKSIMUM_HIZLI_URUN_SAYISI As Integer = 20
End Module
