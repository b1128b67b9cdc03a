Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Members take implicit values 0 through 8 in declaration order, so inserting or reordering
    ''' one changes the number of every later member.
    ''' </summary>
    Public Enum OdaDurumu
        [Bos] ' Ödevdeki 'Boþ'
        [Dolu] ' Birden Fazla Kiþi / Dolu Oda(DOD) - Bu durum sadece normal görünüm için kullanýlabilir, ya da kaldýrýlabilir.
        [CikisBekleniyor] ' Yeþil kapý , Çýkýþ Yapacak (COD)
        [GirisBekleniyor] ' Mavi Kapý , Giriþ Yapacak (RUH) - Bugünkü Çýkýþlý
        [DevirGunu] ' Kýrmýzý kapý , Devir Gününde (iD) - Bugünkü Çýkýþlý ve Eski Devir Günü
        [Temizlenecek] ' Çýkýþ Yaptý , Temizliði Bekleniyor (TO) - Bugünkü Çýkýþlý
        [Bakimda] ' Turuncu
        [RezervasyonKapandi] ' Sarý , Mor Kapý , Girþi olmadý çýkýþ tarihi hatalý oda devir günü olmayacak Rezervasyondaky gibi Gözükecek (Term.Oda)
        [HesapKapanmamis]

    End Enum

End Class
