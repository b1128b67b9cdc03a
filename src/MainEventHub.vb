''' <summary>
''' A single shared hub that passes notifications between parts of the program without them holding
''' references to each other. Code calls an On… method, which raises the matching event with the
''' same arguments, and every handler attached to Instance runs. Nothing is stored between calls.
''' </summary>
Public NotInheritable Class MainEventHub
    ''' <summary>
    ''' Created once, when the type is first used. Handlers only receive events raised through this
    ''' same object, so publishers and subscribers must both go through Instance.
    ''' </summary>
    Private Shared _instance As New MainEventHub()
    Public Shared ReadOnly Property Instance As MainEventHub
        Get
            Return _instance
        End Get
    End Property
    Public Event RezervasyonIslemiTamamlandi(rezId As Integer)
    Public Sub OnRezervasyonIslemiTamamlandi(rezId As Integer)
        ' With no handlers attached, RaiseEvent does nothing. Otherwise the handlers run one after
        ' another on the caller's thread. An exception in one handler skips the remaining handlers
        ' and returns to the caller.
        RaiseEvent RezervasyonIslemiTamamlandi(rezId)
    End Sub
    Public Event MusteriDegisti(musteriId As Integer)
    Public Sub OnMusteriDegisti(musteriId As Integer)
        RaiseEvent MusteriDegisti(musteriId)
    End Sub
    Public Event RezervasyonTasindi(eskiOdaId As Integer, yeniOdaId As Integer)
    Public Sub OnRezervasyonTasindi(eskiOdaId As Integer, yeniOdaId As Integer)
        RaiseEvent RezervasyonTasindi(eskiOdaId, yeniOdaId)
    End Sub
    Public Event TakvimdenRezervasyonFormuAcIstendi(rezId As Integer, odaId As Integer, odaNo As String, odaAdi As String, musteriAdi As String, baslangicTarihi As Date)
    Public Sub OnTakvimdenRezervasyonFormuAcIstendi(rezId As Integer, odaId As Integer, odaNo As String, odaAdi As String, musteriAdi As String, baslangicTarihi As Date)
        RaiseEvent TakvimdenRezervasyonFormuAcIstendi(rezId, odaId, odaNo, odaAdi, musteriAdi, baslangicTarihi)
    End Sub
    Public Event OdaDurumuDegisti(odaIdler As List(Of Integer))
    Public Sub OnOdaDurumuDegisti(odaIdler As List(Of Integer))
        ' The same List object is handed to every handler. Any change a handler makes to it is
        ' seen by later handlers and by the caller.
        RaiseEvent OdaDurumuDegisti(odaIdler)
    End Sub
    Public Event AdisyonDurumuDegisti(masaId As Integer)
    Public Sub OnAdisyonDurumuDegisti(masaId As Integer)
        RaiseEvent AdisyonDurumuDegisti(masaId)
    End Sub
    Public Event HizliUrunEklendi(urunId As Integer)
    Public Event HizliUrunKaldirildi(urunId As Integer)
    Public Sub OnHizliUrunEklendi(urunId As Integer)
        RaiseEvent HizliUrunEklendi(urunId)
    End Sub
    Public Sub OnHizliUrunKaldirildi(urunId As Integer)
        RaiseEvent HizliUrunKaldirildi(urunId)
    End Sub
    Public Event TakvimTemasiKaydedildi()
    Public Event TakvimRenkleriAnlikDegisti()
    Public Sub OnTakvimTemasiKaydedildi()
        RaiseEvent TakvimTemasiKaydedildi()
    End Sub
    Public Sub OnTakvimRenkleriAnlikDegisti()
        RaiseEvent TakvimRenkleriAnlikDegisti()
    End Sub
End Class
