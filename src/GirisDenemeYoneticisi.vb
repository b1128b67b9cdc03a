''' <summary>
''' Counts failed login attempts in module-level state shared across the process. After five
''' failures it blocks attempts for five minutes. Callers ask GirisDenemesiYapilabilirMi before an
''' attempt, then report the result through HataliGirisKaydet or BasariliGiris. No timer runs: the
''' lock is cleared only when the check finds it expired or a success is recorded.
''' </summary>
Public Module GirisDenemeYoneticisi

    Private Const MAKSIMUM_DENEME_SAYISI As Integer = 5
    Private Const KILITLENME_SURESI_DAKIKA As Integer = 5

    Private _hataliGirisSayaci As Integer = 0
    Private _kilitlenmeZamani As DateTime? = Nothing

    Public Function GirisDenemesiYapilabilirMi() As Boolean
        If _kilitlenmeZamani.HasValue Then
            Dim gecenSure = DateTime.Now - _kilitlenmeZamani.Value
            If gecenSure.TotalMinutes >= KILITLENME_SURESI_DAKIKA Then
                ' Kilitlenme süresi bitmiş, sayaçları sıfırla
                _kilitlenmeZamani = Nothing
                _hataliGirisSayaci = 0
                Return True
            Else
                ' Ceiling rounds up, e.g. after 2.3 minutes 2.7 remain and "3" is shown. The value
                ' shown never reaches 0.
                Dim kalanDakika As Integer = CInt(Math.Ceiling(KILITLENME_SURESI_DAKIKA - gecenSure.TotalMinutes))
                MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Uyari,
                                        $"Çok sayıda hatalı deneme yapıldı. Lütfen {kalanDakika} dakika sonra tekrar deneyin.")
                Return False
            End If
        End If

        Return True
    End Function


    Public Sub HataliGirisKaydet()
        _hataliGirisSayaci += 1
        If _hataliGirisSayaci >= MAKSIMUM_DENEME_SAYISI Then
            _kilitlenmeZamani = DateTime.Now
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata,
                                    $"Üst üste {MAKSIMUM_DENEME_SAYISI} kez hatalı giriş yaptınız. Sistem güvenlik amacıyla {KILITLENME_SURESI_DAKIKA} dakika süreyle kilitlenmiştir.")
        End If
    End Sub

    Public Sub BasariliGiris()
        ' Başarılı girişte sayaçları sıfırla
        _hataliGirisSayaci = 0
        _kilitlenmeZamani = Nothing
    End Sub

End Module
