' Declares the fixed value sets the program switches on: reservation states with explicit numbers,
' guest age groups, table states, and the kinds of input check.
Option Strict On

Public Enum RezervasyonDurumu
    Aktif = 0
    ''' <summary>
    ''' Kept so a stored value of 1 still maps to a member, while the compiler warns on any new use.
    ''' </summary>
    <Obsolete("Bu durum yerine 'TemizlikBekleniyor' kullanılmalıdır.")>
    Kapatildi = 1
    IptalEdildi = 2
    IslemTamamlandi = 3
    TemizlikBekleniyor = 4 ' Kapatıldı yerine geçen durum
    Bakimda = 5
End Enum

Public Enum MusteriKategorisi
    Bebek = 0
    Cocuk = 1
    Yetiskin = 2
End Enum

Public Enum MasaDurumu
    Bos
    Dolu
    Rezerv
    Bagli
End Enum

Public Enum KontrolTipleriGuna
    Sayi
    Harf
    HarfSayi
    HarfBosluk
    HarfSayiBosluk
    SayiBosluk
    HarfSayiBoslukOzel
    SayiTlSimge
    SayiBinlik
    HarfSayiBoslukTurkce
    TelefonMaske
    Email
    Tckimlik

End Enum
