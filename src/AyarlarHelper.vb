Imports System.IO

''' <summary>
''' My.Settings üzerindeki ayarları tek yerden okur. FormAyarlar ve FormYedekleme değerleri
''' yazar, bu modül okur.
''' </summary>
Public Module AyarlarHelper

    ''' <summary>
    ''' Kullanıcının seçtiği yerel yedekleme klasörü; seçilmemişse veritabanının yanındaki
    ''' "Yedekler" klasörü.
    ''' </summary>
    Public Function GetAktifYerelYedekYolu() As String
        If Not String.IsNullOrWhiteSpace(My.Settings.YerelYedeklemeYolu) Then
            Return My.Settings.YerelYedeklemeYolu
        End If
        ' Varsayılan klasör veritabanının klasöründe, ama ayrı bir alt klasörde durur; böylece
        ' yedek listesinde canlı veritabanı görünmez.
        Return Path.Combine(Path.GetDirectoryName(VeriTabani.VeritabaniYolu), "Yedekler")
    End Function

    ' Yaş sınırları FormAyarlar'da kaydedilir, müşteri kategorisi bunlara göre belirlenir.
    Public ReadOnly Property BebekMaksYasi As Integer
        Get
            Return My.Settings.BebekMaksYasi
        End Get
    End Property

    Public ReadOnly Property CocukMaksYasi As Integer
        Get
            Return My.Settings.CocukMaksYasi
        End Get
    End Property

End Module
