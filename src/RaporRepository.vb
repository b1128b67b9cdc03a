' Builds a one-day summary for a given date by running four SQLite queries in sequence and filling
' the lists of a GununOzetiRaporu. Departures and arrivals are reservations with status 0 whose
' exit or entry date falls on that day. Rooms awaiting cleaning come from status 4 reservations
' with no date filter. Free rooms are those that no status 0 reservation covers on the day. The
' report is returned only if every query succeeds.
Imports System.Data.SQLite
Public Module RaporRepository

    Public Function GetirGununOzeti(tarih As Date) As GununOzetiRaporu
        Dim rapor As New GununOzetiRaporu()
        ' SQLite's DATE() yields text in yyyy-MM-dd form, so formatting the date the same way lets
        ' the WHERE clauses compare by plain text equality; the time part of tarih is dropped.
        Dim tarihStr As String = tarih.ToString("yyyy-MM-dd")

        Try
            ' The one connection is reused by all four commands in turn, and each reader is closed
            ' by its Using before the next command runs.
            Using conn = VeriTabani.BaglantiAc()
                ' SORGU 1: Çıkışlar
                Dim sqlCikis = "SELECT R.OdaId, O.OdaNumarasi, O.OdaAdi, M.AdSoyad FROM Rezervasyonlar R INNER JOIN Odalar O ON R.OdaId = O.OdaId INNER JOIN Musteriler M ON R.MusteriId = M.MusteriId WHERE DATE(R.CikisTarihi) = @tarih AND R.Durum = 0"
                Using cmd As New SQLiteCommand(sqlCikis, conn)
                    cmd.Parameters.AddWithValue("@tarih", tarihStr)
                    Using rdr = cmd.ExecuteReader()
                        While rdr.Read()
                            rapor.Cikislar.Add(New Form1.GunlukAksiyon With {
                                .OdaId = CInt(rdr("OdaId")),
                                .OdaNumarasi = rdr("OdaNumarasi").ToString(),
                                .OdaAdi = rdr("OdaAdi").ToString(),
                                .MusteriAdi = rdr("AdSoyad").ToString()
                            })
                        End While
                    End Using
                End Using

                ' SORGU 2: Girişler
                Dim sqlGiris = "SELECT R.OdaId, O.OdaNumarasi, O.OdaAdi, M.AdSoyad, R.CheckInYapildi FROM Rezervasyonlar R INNER JOIN Odalar O ON R.OdaId = O.OdaId INNER JOIN Musteriler M ON R.MusteriId = M.MusteriId WHERE DATE(R.GirisTarihi) = @tarih AND R.Durum = 0"
                Using cmd As New SQLiteCommand(sqlGiris, conn)
                    cmd.Parameters.AddWithValue("@tarih", tarihStr)
                    Using rdr = cmd.ExecuteReader()
                        While rdr.Read()
                            rapor.Girisler.Add(New Form1.GunlukAksiyon With {
                                .OdaId = CInt(rdr("OdaId")),
                                .OdaNumarasi = rdr("OdaNumarasi").ToString(),
                                .OdaAdi = rdr("OdaAdi").ToString(),
                                .MusteriAdi = rdr("AdSoyad").ToString(),
                                .CheckInYapildi = Convert.ToBoolean(rdr("CheckInYapildi"))
                            })
                        End While
                    End Using
                End Using


                ' SORGU 3: Temizlik Bekleyenler
                Dim sqlTemizlik = "SELECT R.OdaId, O.OdaNumarasi, O.OdaAdi FROM Rezervasyonlar R INNER JOIN Odalar O ON R.OdaId = O.OdaId WHERE R.Durum = 4"
                ' With no date filter here, a room with several status 4 reservations is listed
                ' once per reservation.
                Using cmd As New SQLiteCommand(sqlTemizlik, conn)
                    Using rdr = cmd.ExecuteReader()
                        While rdr.Read()
                            rapor.TemizlikBekleyenler.Add(New Form1.GunlukAksiyon With {
                                .OdaId = CInt(rdr("OdaId")),
                                .OdaNumarasi = rdr("OdaNumarasi").ToString(),
                                .OdaAdi = rdr("OdaAdi").ToString()
                            })
                        End While
                    End Using
                End Using

                ' SORGU 4: Boş Odalar
                Dim sqlBosOda = "SELECT O.OdaNumarasi, O.OdaAdi FROM Odalar O WHERE O.OdaId NOT IN (SELECT R.OdaId FROM Rezervasyonlar R WHERE DATE(@tarih) >= DATE(R.GirisTarihi) AND DATE(@tarih) < DATE(R.CikisTarihi) AND R.Durum = 0)"
                ' A room counts as taken when entry date <= day < exit date, so the exit day
                ' itself is free: a stay entering on day 10 and exiting on day 12 blocks days 10
                ' and 11 only, and only status 0 reservations block a room.
                Using cmd As New SQLiteCommand(sqlBosOda, conn)
                    cmd.Parameters.AddWithValue("@tarih", tarihStr)
                    Using rdr = cmd.ExecuteReader()
                        While rdr.Read()
                            rapor.BosOdaListesi.Add((rdr("OdaNumarasi").ToString(), rdr("OdaAdi").ToString()))
                        End While
                    End Using
                End Using

            End Using
        Catch ex As Exception
            ' Any failure is logged and Nothing is returned, which the caller shows as an error.
            Console.WriteLine("GetirGununOzeti Hatası: " & ex.Message)
            ' Returning here discards any lists already filled, so the caller never receives a
            ' partial report.
            Return Nothing
        End Try
        Return rapor
    End Function
End Module
