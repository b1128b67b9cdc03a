''' <summary>
''' Checks that database setup creates the database file with its tables and starting rows,
''' including one settings row with Id 1, and that a second setup run on the same database leaves
''' the room and settings counts as they were.
''' </summary>
Public Class VeritabaniTests
    <Fact>
    Public Sub VeritabaniOlustur_TablolarVeBaslangicVerileri_IkinciCalismaDokunmaz()
        TestOrtami.YeniVeritabani()
        Assert.True(File.Exists(VeriTabani.VeritabaniYolu))
        Dim odalar = TestOrtami.Sayi("SELECT COUNT(*) FROM Odalar")
        Assert.True(odalar > 0)
        Assert.True(TestOrtami.Sayi("SELECT COUNT(*) FROM UrunKategorileri") > 0)
        Assert.True(TestOrtami.Sayi("SELECT COUNT(*) FROM GiderKategorileri") > 0)
        Assert.True(TestOrtami.Sayi("SELECT COUNT(*) FROM OdemeTipleri") > 0)
        Assert.True(TestOrtami.Sayi("SELECT COUNT(*) FROM YakinlikTipleri") > 0)
        Assert.Equal(1L, TestOrtami.Sayi("SELECT COUNT(*) FROM Ayarlar WHERE Id = 1"))

        ' Removing the lowest-numbered room makes any reseeding visible: with 10 seeded rooms, 9
        ' must remain after the second run.
        Using conn = VeriTabani.BaglantiAc()
            Using cmd As New SQLiteCommand("DELETE FROM Odalar WHERE OdaId = (SELECT MIN(OdaId) FROM Odalar)", conn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        VeritabaniKur.VeritabaniOlustur()
        Assert.Equal(odalar - 1, TestOrtami.Sayi("SELECT COUNT(*) FROM Odalar"))
        Assert.Equal(1L, TestOrtami.Sayi("SELECT COUNT(*) FROM Ayarlar"))
    End Sub
End Class
