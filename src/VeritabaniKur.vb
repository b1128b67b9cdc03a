' Creates the SQLite database on first run and makes sure an existing one has the expected tables.
' VeritabaniOlustur sets the order: it makes the file if it is missing, runs the whole schema
' script, seeds lookup rows and sample rooms only for a newly made file, then makes sure the
' single settings row exists in every case. Each helper opens its own connection through
' VeriTabani.BaglantiAc, so foreign key enforcement is on for every step and no connection is
' shared between them.
Imports System.Data.SQLite
Imports System.IO
Public Class VeritabaniKur
    ''' <summary>
    ''' Holds the same file name that VeriTabani.VeritabaniYolu builds into its path; the code below
    ''' takes the path from that property, not from this field.
    ''' </summary>
    Private Shared dbAdi As String = "OtelKiralama.db"

    ''' <summary>
    ''' Veritabanı dosyasını oluşturur ve tüm tabloları/için ilk verileri ekler.
    ''' </summary>
    Public Shared Sub VeritabaniOlustur()
        ' Any error is shown as a message and then thrown again, so the caller can tell that
        ' setup failed.
        Try
            ' Set only when this call creates the file, so seeding happens once per new file. If a
            ' later step fails after the file has been made, the next run sees an existing file
            ' and skips seeding, but the settings row is still ensured.
            Dim yeniDosya As Boolean = False

            ' 1. Dosya Kontrolü
            If Not IO.File.Exists(VeriTabani.VeritabaniYolu) Then
                ' CreateFile writes an empty database file; reading VeritabaniYolu in the check
                ' above has already created the Sollavio folder it goes in.
                SQLiteConnection.CreateFile(VeritabaniYolu)
                yeniDosya = True
            End If

            ' 2. Tabloları Oluştur (Mevcut ise dokunmadan geçer)
            TumTablolariOlustur()

            ' 3. Başlangıç Verileri
            If yeniDosya Then
                ' Yeni DB ise varsayılanları bas
                VarsayilanVerileriEkle()
                ' Runs after the seed inserts; its own count check means calling it again on an
                ' existing database adds nothing.
                AyarlarKaydiniOlustur()
            Else
                ' Yeni değilse, ayar kaydı eksik mi diye kontrol et
                AyarlarKaydiniOlustur()
            End If

        Catch ex As Exception
            MesajModulu.GosterMesaj(MesajModulu.MesajTipi.Hata, "Veritabanı oluşturma hatası: " & ex.Message)
            ' A bare Throw keeps the original stack trace, where Throw ex would reset it.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs the schema script as one command text, which System.Data.SQLite executes statement by
    ''' statement. CREATE TABLE IF NOT EXISTS leaves an existing table as it is, so a column added
    ''' to a definition here reaches only newly created databases and existing files keep their old
    ''' columns.
    ''' </summary>
    Private Shared Sub TumTablolariOlustur()
        Using baglanti = VeriTabani.BaglantiAc()
            Using cmd = baglanti.CreateCommand()
                ' With enforcement on, these rules decide which deletes succeed. A room, customer
                ' or product still referenced by reservations, stays, sales or bill lines cannot
                ' be deleted (RESTRICT), and neither can a reservation that has sales. Deleting a
                ' reservation removes its Konaklayanlar rows. Deleting a product removes its
                ' quick-list entry and images. Deleting a table removes its bookings and bills,
                ' and the bills take their detail lines with them. Deleting a main table clears
                ' BagliAnaMasaID on tables joined to it. Deleting a campaign clears KampanyaID on
                ' reservations.
                cmd.CommandText = "
                PRAGMA foreign_keys = ON;

                -- 1. AYARLAR (SADELEŞTİRİLDİ - Tarih/Süre Yok)
                CREATE TABLE IF NOT EXISTS Ayarlar (
                    Id INTEGER PRIMARY KEY,
                    KonaklamaBitmedenSatis BOOLEAN DEFAULT 0,
                    KullaniciID TEXT,
                    LisansliMi INTEGER DEFAULT 0, -- 0: Lisanssız, 1: Lisanslı
                    LisansKodu TEXT               -- RSA İmzası
                );

                -- 2. KAMPANYALAR
                CREATE TABLE IF NOT EXISTS ""Kampanyalar"" (
                    ""KampanyaID"" INTEGER PRIMARY KEY AUTOINCREMENT,
                    ""KampanyaAdi"" TEXT NOT NULL,
                    ""FiyatlandirmaTipi"" TEXT NOT NULL,
                    ""TemelFiyat"" REAL NOT NULL DEFAULT 0,
                    ""OdaTipiID"" INTEGER DEFAULT 0,
                    ""AktifMi"" INTEGER NOT NULL DEFAULT 1,
                    ""IndirimOrani"" REAL DEFAULT 0,
                    ""BaslangicTarihi"" TEXT,
                    ""BitisTarihi"" TEXT,
                    ""UygulanacakOdalar"" TEXT,
                    ""UygulanacakGunler"" TEXT,
                    ""Aktif"" INTEGER DEFAULT 1
                );

                -- 3. TANIMLAMA TABLOLARI
                CREATE TABLE IF NOT EXISTS Aileler (AileID INTEGER NOT NULL UNIQUE, AileAdi TEXT, PRIMARY KEY(AileID AUTOINCREMENT));
                CREATE TABLE IF NOT EXISTS GiderKategorileri (KategoriID INTEGER NOT NULL UNIQUE, KategoriAdi TEXT NOT NULL UNIQUE, PRIMARY KEY(KategoriID AUTOINCREMENT));
                CREATE TABLE IF NOT EXISTS UrunKategorileri (KategoriId INTEGER PRIMARY KEY AUTOINCREMENT, KategoriAdi TEXT NOT NULL UNIQUE, SiraNo INTEGER UNIQUE);
                CREATE TABLE IF NOT EXISTS OdemeTipleri (TipID INTEGER NOT NULL UNIQUE, TipAdi TEXT NOT NULL UNIQUE, PRIMARY KEY(TipID AUTOINCREMENT));
                CREATE TABLE IF NOT EXISTS YakinlikTipleri (YakinlikTipiID INTEGER NOT NULL UNIQUE, TipAdi TEXT NOT NULL UNIQUE, PRIMARY KEY(YakinlikTipiID AUTOINCREMENT));
                
                CREATE TABLE IF NOT EXISTS OdaTipleri (
                    TipId INTEGER PRIMARY KEY AUTOINCREMENT, 
                    TipAdi TEXT NOT NULL, 
                    TabanFiyat DECIMAL(10, 2) DEFAULT 0, 
                    Kapasite INTEGER DEFAULT 2, 
                    EkstraYetiskinUcreti DECIMAL(10, 2) DEFAULT 0, 
                    CocukUcreti DECIMAL(10, 2) DEFAULT 0, 
                    StandartKisiSayisi INTEGER DEFAULT 2, 
                    MaxBebek INTEGER NOT NULL DEFAULT 0
                );

                -- 4. ANA TABLOLAR
                CREATE TABLE IF NOT EXISTS Odalar (
                    OdaId INTEGER PRIMARY KEY AUTOINCREMENT, 
                    OdaNumarasi TEXT NOT NULL, 
                    OdaAdi TEXT NOT NULL, 
                    Kat TEXT DEFAULT '', 
                    OdaFiyati REAL DEFAULT 0, 
                    TipId INTEGER, 
                    FOREIGN KEY (TipId) REFERENCES OdaTipleri(TipId) ON DELETE RESTRICT
                );

                CREATE TABLE IF NOT EXISTS Masalar (
                    MasaID INTEGER PRIMARY KEY AUTOINCREMENT, 
                    MasaAdi TEXT NOT NULL, 
                    KonumX INTEGER DEFAULT 0, 
                    KonumY INTEGER DEFAULT 0, 
                    Durum INTEGER DEFAULT 0, 
                    BagliAnaMasaID INTEGER DEFAULT NULL, 
                    FOREIGN KEY(BagliAnaMasaID) REFERENCES Masalar(MasaID) ON DELETE SET NULL ON UPDATE CASCADE
                );

                CREATE TABLE IF NOT EXISTS Musteriler (
                    MusteriId INTEGER PRIMARY KEY AUTOINCREMENT, 
                    AdSoyad TEXT, 
                    Telefon TEXT, 
                    TcKimlik TEXT, 
                    PasaportNo TEXT, 
                    Email TEXT, 
                    IsAnaMusteri INTEGER NOT NULL DEFAULT 0, 
                    AileID INTEGER REFERENCES Aileler(AileID) ON DELETE SET NULL, 
                    DogumTarihi DATE, 
                    Cinsiyet TEXT
                );

                CREATE TABLE IF NOT EXISTS Urunler (
                    UrunId INTEGER PRIMARY KEY AUTOINCREMENT, 
                    UrunAdi TEXT NOT NULL, 
                    BirimFiyat REAL NOT NULL, 
                    KategoriId INTEGER, 
                    FOREIGN KEY(KategoriId) REFERENCES UrunKategorileri(KategoriId) ON DELETE SET NULL
                );

                CREATE TABLE IF NOT EXISTS HizliUrunler (UrunId INTEGER PRIMARY KEY, FOREIGN KEY(UrunId) REFERENCES Urunler(UrunId) ON DELETE CASCADE);
                CREATE TABLE IF NOT EXISTS Resimler (ResimId INTEGER PRIMARY KEY AUTOINCREMENT, UrunId INTEGER NOT NULL, Resim BLOB, FOREIGN KEY (UrunId) REFERENCES Urunler(UrunId) ON DELETE CASCADE);
                CREATE TABLE IF NOT EXISTS Giderler (GiderID INTEGER NOT NULL UNIQUE, KategoriID INTEGER NOT NULL, Tutar REAL NOT NULL, Aciklama TEXT, Tarih DATE NOT NULL, OdemeTipi TEXT, FaturaNo TEXT, PRIMARY KEY(GiderID AUTOINCREMENT), FOREIGN KEY(KategoriID) REFERENCES GiderKategorileri(KategoriID) ON DELETE RESTRICT);
                CREATE TABLE IF NOT EXISTS MusteriIliskileri (IliskiID INTEGER NOT NULL UNIQUE, KaynakMusteriID INTEGER NOT NULL, HedefMusteriID INTEGER NOT NULL, YakinlikTipiID INTEGER NOT NULL, PRIMARY KEY(IliskiID AUTOINCREMENT), FOREIGN KEY(KaynakMusteriID) REFERENCES Musteriler(MusteriId) ON DELETE RESTRICT, FOREIGN KEY(HedefMusteriID) REFERENCES Musteriler(MusteriId) ON DELETE RESTRICT, FOREIGN KEY(YakinlikTipiID) REFERENCES YakinlikTipleri(YakinlikTipiID));

                -- 5. İŞLEM TABLOLARI
                CREATE TABLE IF NOT EXISTS Rezervasyonlar (
                    RezId INTEGER PRIMARY KEY AUTOINCREMENT, 
                    OdaId INTEGER, 
                    MusteriId INTEGER, 
                    GirisTarihi DATE, 
                    CikisTarihi DATE, 
                    YetiskinSayisi INTEGER DEFAULT 0, 
                    CocukSayisi INTEGER DEFAULT 0, 
                    BebekSayisi INTEGER DEFAULT 0, 
                    KaporaVarMi INTEGER DEFAULT 0, 
                    KaporaTutari REAL DEFAULT 0, 
                    OdaFiyati REAL DEFAULT 0, 
                    MesajGosterildi INTEGER DEFAULT 0, 
                    Durum INTEGER DEFAULT 0, 
                    TahsilEdilenTutar REAL DEFAULT 0, 
                    CheckInYapildi INTEGER DEFAULT 0, 
                    KampanyaID INTEGER, 
                    KayitliKapasite INTEGER DEFAULT 2, 
                    FOREIGN KEY(""KampanyaID"") REFERENCES ""Kampanyalar""(""KampanyaID"") ON DELETE SET NULL, 
                    FOREIGN KEY(MusteriId) REFERENCES Musteriler(MusteriId) ON DELETE RESTRICT, 
                    FOREIGN KEY(OdaId) REFERENCES Odalar(OdaId) ON DELETE RESTRICT
                );

                CREATE TABLE IF NOT EXISTS Konaklayanlar (KonaklayanId INTEGER PRIMARY KEY AUTOINCREMENT, RezId INTEGER NOT NULL, MusteriId INTEGER NOT NULL, FOREIGN KEY (RezId) REFERENCES Rezervasyonlar(RezId) ON DELETE CASCADE, FOREIGN KEY (MusteriId) REFERENCES Musteriler(MusteriId) ON DELETE RESTRICT);
                CREATE TABLE IF NOT EXISTS Satislar (SatisId INTEGER PRIMARY KEY AUTOINCREMENT, RezId INTEGER NOT NULL, MusteriId INTEGER NOT NULL, UrunId INTEGER NOT NULL, Adet INTEGER NOT NULL, SatisTarihi DATE NOT NULL, FOREIGN KEY (RezId) REFERENCES Rezervasyonlar(RezId) ON DELETE RESTRICT, FOREIGN KEY (MusteriId) REFERENCES Musteriler(MusteriId) ON DELETE RESTRICT, FOREIGN KEY (UrunId) REFERENCES Urunler(UrunId) ON DELETE RESTRICT);
                CREATE TABLE IF NOT EXISTS MasaRezervasyonlari (MasaRezId INTEGER PRIMARY KEY AUTOINCREMENT, MasaId INTEGER NOT NULL, MusteriId INTEGER, AdSoyad TEXT, Telefon TEXT, Baslangic TEXT NOT NULL, Bitis TEXT, ""Not"" TEXT, Durum TEXT DEFAULT 'AKTIF', KisiSayisi INTEGER DEFAULT 2, FOREIGN KEY(MasaId) REFERENCES Masalar(MasaID) ON DELETE CASCADE);
                CREATE TABLE IF NOT EXISTS Adisyonlar (AdisyonID INTEGER PRIMARY KEY AUTOINCREMENT, MasaID INTEGER NOT NULL, AcilisTarihi DATETIME NOT NULL, KapanisTarihi DATETIME, ToplamTutar REAL DEFAULT 0, Durum TEXT NOT NULL, RezervasyonID INTEGER, MusteriID INTEGER, KisiSayisi INTEGER DEFAULT 1, MusteriAdi TEXT, IletisimNo TEXT, OdemeYontemi TEXT, FOREIGN KEY(MasaID) REFERENCES Masalar(MasaID) ON DELETE CASCADE, FOREIGN KEY(MusteriID) REFERENCES Musteriler(MusteriId) ON DELETE SET NULL);
                CREATE TABLE IF NOT EXISTS AdisyonDetaylari (DetayID INTEGER PRIMARY KEY AUTOINCREMENT, AdisyonID INTEGER NOT NULL, UrunID INTEGER NOT NULL, Adet INTEGER NOT NULL, BirimFiyat REAL NOT NULL, Tutar REAL DEFAULT 0, ""Not"" TEXT, Durum TEXT DEFAULT 'NORMAL', FOREIGN KEY(AdisyonID) REFERENCES Adisyonlar(AdisyonID) ON DELETE CASCADE, FOREIGN KEY(UrunID) REFERENCES Urunler(UrunId) ON DELETE RESTRICT);
                "
                ' If one statement fails, the tables created before it in the script stay in place
                ' and the exception goes up to the handler in VeritabaniOlustur.
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Makes sure there is exactly one settings row, with Id 1. Example: on a fresh database the
    ''' count is 0, so a row is added with a new GUID as KullaniciID, LisansliMi 0 and an empty
    ''' LisansKodu. On later runs the count is 1 and nothing changes, so the stored KullaniciID
    ''' stays the same.
    ''' </summary>
    Private Shared Sub AyarlarKaydiniOlustur()
        Using baglanti = VeriTabani.BaglantiAc()
            Using kontrol As New SQLiteCommand("SELECT COUNT(*) FROM Ayarlar WHERE Id=1", baglanti)
                If Convert.ToInt32(kontrol.ExecuteScalar()) = 0 Then
                    Dim yeniKullaniciID As String = Guid.NewGuid.ToString()
                    ' SADELEŞTİRİLDİ: Tarihler silindi, LisansliMi eklendi
                    Using cmd As New SQLiteCommand(baglanti)
                        ' Id is written explicitly as 1 so the row matches the Id=1 check above;
                        ' only the generated id goes in as a parameter.
                        cmd.CommandText = "INSERT INTO Ayarlar (Id, KonaklamaBitmedenSatis, KullaniciID, LisansliMi, LisansKodu) VALUES (1, 0, @kid, 0, '')"
                        cmd.Parameters.AddWithValue("@kid", yeniKullaniciID)
                        cmd.ExecuteNonQuery()
                    End Using
                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Seeds lookup lists and sample rooms over one connection. Each insert is its own command and
    ''' no transaction is opened, so each row commits on its own.
    ''' </summary>
    Private Shared Sub VarsayilanVerileriEkle()
        Using baglanti = VeriTabani.BaglantiAc()
            Dim kategoriler() As String = {"İçecekler", "Atıştırmalıklar", "Yemekler", "Tatlılar"}
            For Each kat In kategoriler
                ' INSERT OR IGNORE depends on the UNIQUE KategoriAdi: a name that is already
                ' present is skipped silently instead of raising an error. SiraNo is left NULL,
                ' and SQLite's UNIQUE allows many NULLs, so the four inserts do not clash on it.
                Using cmd As New SQLiteCommand("INSERT OR IGNORE INTO UrunKategorileri (KategoriAdi) VALUES (@ad)", baglanti)
                    cmd.Parameters.AddWithValue("@ad", kat)
                    cmd.ExecuteNonQuery()
                End Using
            Next
            ' GiderKategorileri also has a UNIQUE name, so the same skip-on-duplicate rule applies
            ' to expense categories.
            Dim giderKategorileri() As String = {"Personel Gideri", "Fatura", "Mutfak Gideri", "Bakım-Onarım", "Komisyon"}
            For Each kat In giderKategorileri
                Using cmd As New SQLiteCommand("INSERT OR IGNORE INTO GiderKategorileri (KategoriAdi) VALUES (@ad)", baglanti)
                    cmd.Parameters.AddWithValue("@ad", kat)
                    cmd.ExecuteNonQuery()
                End Using
            Next

            ' Odalar has no unique column that INSERT OR IGNORE could rely on, so an empty-table
            ' check guards the sample rooms instead and they are added only when no room exists.
            Using cmd As New SQLiteCommand("SELECT COUNT(*) FROM Odalar", baglanti)
                If Convert.ToInt32(cmd.ExecuteScalar()) = 0 Then
                    ' Example: i = 3 inserts OdaNumarasi '3' and OdaAdi 'Oda 3' with price 0.
                    ' TipId stays NULL, and a NULL foreign key is not checked, so these rooms need
                    ' no room type.
                    For i As Integer = 1 To 5
                        Using ekle As New SQLiteCommand("INSERT INTO Odalar (OdaNumarasi, OdaAdi, OdaFiyati) VALUES (@no, @adi, 0)", baglanti)
                            ekle.Parameters.AddWithValue("@no", i.ToString())
                            ekle.Parameters.AddWithValue("@adi", "Oda " & i.ToString())
                            ekle.ExecuteNonQuery()
                        End Using
                    Next
                End If
            End Using

            ' TipAdi is UNIQUE, so payment types that already exist are skipped.
            Dim odemeTipleri() As String = {"Nakit", "Kredi Kartı", "Banka Transferi"}
            For Each odemeTipi In odemeTipleri
                Using cmd As New SQLiteCommand("INSERT OR IGNORE INTO OdemeTipleri (TipAdi) VALUES (@ad)", baglanti)
                    cmd.Parameters.AddWithValue("@ad", odemeTipi)
                    cmd.ExecuteNonQuery()
                End Using
            Next
            ' On a new file, AUTOINCREMENT gives these relationship types ids in list order, and
            ' YakinlikTipiYoneticisi returns them sorted by that id.
            Dim yakinlikTipleri As String() = {"Eşi", "Oğlu", "Kızı", "Annesi", "Babası", "Kardeşi", "Gelini", "Damadı", "Kuzeni", "Arkadaşı", "Öğrencisi", "İş Arkadaşı", "Diğer"}
            For Each yakinlikTipi In yakinlikTipleri
                Using cmd As New SQLiteCommand("INSERT OR IGNORE INTO YakinlikTipleri (TipAdi) VALUES (@ad)", baglanti)
                    cmd.Parameters.AddWithValue("@ad", yakinlikTipi)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

End Class
