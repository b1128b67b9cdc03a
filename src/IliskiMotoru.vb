''' <summary>
''' Computes a kinship label from one selected customer toward every other member of the same family
''' and returns the labels as a DataTable. IliskileriHesapla builds a shared id-to-member map and
''' loads the family's stored directed relation edges from SQLite once. It then asks a depth-limited
''' recursive search for a label for each other member. The search first tries a direct edge in
''' either direction. Failing that, it walks through an intermediate member and combines the two
''' hops with a rule table, inverting backward edges through TersIliskiyiBul. The map holds data
''' only while IliskileriHesapla runs, so the private helpers depend on being called from inside it.
''' </summary>
Public Module IliskiMotoru
    ''' <summary>
    ''' Id-to-member lookup that the helpers use to read genders. It is filled at the start of each
    ''' IliskileriHesapla call and cleared at its end, and an id missing from it yields an empty
    ''' gender string.
    ''' </summary>
    Private _uyeMap As Dictionary(Of Integer, Musteri)

    ''' <summary>
    ''' Builds a table with MusteriId, AdSoyad and Yakinlik columns. Each label is computed on its
    ''' own per target member against the same edge list, so the database is queried once per call
    ''' rather than once per member.
    ''' </summary>
    Public Function IliskileriHesapla(secilenMusteriId As Integer, tumAileUyeleri As List(Of Musteri)) As DataTable
        Dim iliskiTablosu As New DataTable()
        iliskiTablosu.Columns.Add("MusteriId", GetType(Integer))
        iliskiTablosu.Columns.Add("AdSoyad", GetType(String))
        iliskiTablosu.Columns.Add("Yakinlik", GetType(String))

        ' With fewer than two members there is nobody to relate to, so the empty table is returned
        ' with its columns already defined. This check also keeps FirstOrDefault below from
        ' returning Nothing.
        If tumAileUyeleri Is Nothing OrElse tumAileUyeleri.Count < 2 Then Return iliskiTablosu

        ' Only the first occurrence of a repeated MusteriId is kept, so Add never throws on
        ' duplicates.
        _uyeMap = New Dictionary(Of Integer, Musteri)()
        For Each uye In tumAileUyeleri
            If Not _uyeMap.ContainsKey(uye.MusteriId) Then
                _uyeMap.Add(uye.MusteriId, uye)
            End If
        Next

        ' The family id comes from the first member, so the whole list is treated as one family,
        ' and the query returns only edges whose source is in that family.
        Dim tumIliskiler = GetirTumAileIliskileri(tumAileUyeleri.FirstOrDefault().AileID)

        ' Every member other than the selected one gets a row, including when the selected id does
        ' not appear in the list at all.
        For Each hedefUye In tumAileUyeleri
            If hedefUye.MusteriId <> secilenMusteriId Then
                Dim iliski As String = HesaplaTekilYakinlik(secilenMusteriId, hedefUye.MusteriId, tumIliskiler)
                iliskiTablosu.Rows.Add(hedefUye.MusteriId, hedefUye.AdSoyad, iliski)
            End If
        Next

        ' After this clear, the helpers see an empty map if they are called outside this method,
        ' and every gender lookup falls back to an empty string.
        _uyeMap.Clear()
        Return iliskiTablosu
    End Function

    ''' <summary>
    ''' One stored directed edge. Yakinlik is read by the search as what HedefId is to KaynakId.
    ''' </summary>
    Private Structure Iliski
        Public KaynakId As Integer
        Public HedefId As Integer
        Public Yakinlik As String
    End Structure

    ''' <summary>
    ''' The source starts out as visited, so no path loops back through it. A depth of four lets
    ''' chains of up to four edges be checked, because a call at depth 1 still tests direct edges
    ''' and only a call at depth 0 returns at once.
    ''' </summary>
    Private Function HesaplaTekilYakinlik(kaynakId As Integer, hedefId As Integer, tumIliskiler As List(Of Iliski)) As String
        Return HesaplaYakinlikRecursive(kaynakId, hedefId, tumIliskiler, New HashSet(Of Integer) From {kaynakId}, 4)
    End Function

    ''' <summary>
    ''' "Aile Üyesi" is the no-result value, and callers compare against that exact string. The
    ''' visited set is shared ByRef across the whole search and restored after each branch.
    ''' </summary>
    Private Function HesaplaYakinlikRecursive(kaynakId As Integer, hedefId As Integer, tumIliskiler As List(Of Iliski), ByRef ziyaretEdilenler As HashSet(Of Integer), derinlik As Integer) As String
        If derinlik <= 0 Then Return "Aile Üyesi"

        ' Iliski is a structure, so when nothing matches, FirstOrDefault returns a default value
        ' whose Yakinlik is Nothing. The IsNullOrEmpty test then treats that as no edge.
        Dim dogrudanIleri = tumIliskiler.FirstOrDefault(Function(i) i.KaynakId = kaynakId AndAlso i.HedefId = hedefId)
        If Not String.IsNullOrEmpty(dogrudanIleri.Yakinlik) Then
            ' The target's gender is used only to turn a neutral "Kardeşi" into brother or sister.
            Dim hedefCinsiyet As String = If(_uyeMap.ContainsKey(hedefId), _uyeMap(hedefId).Cinsiyet, "")
            Return YakinligiNetlestir(dogrudanIleri.Yakinlik, hedefCinsiyet)
        End If

        ' Example: edge B->A "Babası" means A is B's father. A query from A to B finds this edge
        ' reversed, and with B recorded as "Erkek", TersIliskiyiBul gives "Oğlu".
        Dim dogrudanTers = tumIliskiler.FirstOrDefault(Function(i) i.KaynakId = hedefId AndAlso i.HedefId = kaynakId)
        If Not String.IsNullOrEmpty(dogrudanTers.Yakinlik) Then
            Dim hedefCinsiyet As String = If(_uyeMap.ContainsKey(hedefId), _uyeMap(hedefId).Cinsiyet, "")
            Return TersIliskiyiBul(dogrudanTers.Yakinlik, hedefCinsiyet)
        End If

        Dim yeniDerinlik As Integer = derinlik - 1
        ' The source's gender matters to the rule table only when splitting a spouse's sister into
        ' "Baldız" or "Görümce".
        Dim kaynakCinsiyet As String = If(_uyeMap.ContainsKey(kaynakId), _uyeMap(kaynakId).Cinsiyet, "")

        ' For an outgoing edge, Yakinlik already says what the intermediate is to the source, so
        ' it feeds the rule table unchanged. Example: A->B "Oğlu" and B->C "Kızı"; recursing from
        ' B finds the direct "Kızı", and KuralaGoreYakinlikGetir("Oğlu","Kızı") gives "Torun".
        For Each gidenIliski In tumIliskiler.Where(Function(i) i.KaynakId = kaynakId)
            Dim aradakiUyeId As Integer = gidenIliski.HedefId
            If Not ziyaretEdilenler.Contains(aradakiUyeId) Then
                ' Snapshot of the visited set taken before this branch so it can be restored
                ' afterward.
                Dim oncekiZiyaretler As New HashSet(Of Integer)(ziyaretEdilenler)
                ziyaretEdilenler.Add(aradakiUyeId)
                ' Recurses with the intermediate as the new source, the same target and one less
                ' level of depth.
                Dim ara_hedef_yakinlik = HesaplaYakinlikRecursive(aradakiUyeId, hedefId, tumIliskiler, ziyaretEdilenler, yeniDerinlik)
                If ara_hedef_yakinlik <> "Aile Üyesi" Then
                    Dim cikarsanmisYakinlik As String = KuralaGoreYakinlikGetir(gidenIliski.Yakinlik, ara_hedef_yakinlik, kaynakCinsiyet)
                    ' An empty result means no rule combines these two hops, so the loop goes on
                    ' to other intermediates instead of stopping.
                    If Not String.IsNullOrEmpty(cikarsanmisYakinlik) Then Return cikarsanmisYakinlik
                End If
                ' Puts the visited set back to how it was before this branch, dropping the
                ' intermediate and anything added deeper down. Without this, a failed path would
                ' block the same members on sibling paths.
                ziyaretEdilenler.IntersectWith(oncekiZiyaretler)
            End If
        Next

        ' An incoming edge runs from the intermediate to the source, so its label describes the
        ' source. It is inverted with the intermediate's gender before combining; for example,
        ' B->A "Annesi" with B "Kadın" becomes "Kızı".
        For Each gelenIliski In tumIliskiler.Where(Function(i) i.HedefId = kaynakId)
            Dim aradakiUyeId As Integer = gelenIliski.KaynakId
            If Not ziyaretEdilenler.Contains(aradakiUyeId) Then
                Dim oncekiZiyaretler As New HashSet(Of Integer)(ziyaretEdilenler)
                ziyaretEdilenler.Add(aradakiUyeId)
                Dim ara_hedef_yakinlik = HesaplaYakinlikRecursive(aradakiUyeId, hedefId, tumIliskiler, ziyaretEdilenler, yeniDerinlik)
                If ara_hedef_yakinlik <> "Aile Üyesi" Then
                    Dim cikarsanmisYakinlik As String = ""
                    Dim aradakiUyeCinsiyet As String = If(_uyeMap.ContainsKey(aradakiUyeId), _uyeMap(aradakiUyeId).Cinsiyet, "")
                    cikarsanmisYakinlik = KuralaGoreYakinlikGetir(TersIliskiyiBul(gelenIliski.Yakinlik, aradakiUyeCinsiyet), ara_hedef_yakinlik, kaynakCinsiyet)
                    If Not String.IsNullOrEmpty(cikarsanmisYakinlik) Then Return cikarsanmisYakinlik
                End If
                ziyaretEdilenler.IntersectWith(oncekiZiyaretler)
            End If
        Next

        ' Reached when there is no direct edge and no path within the depth limit that the rules
        ' can combine.
        Return "Aile Üyesi"
    End Function

    ''' <summary>
    ''' Inverts a label: given what X is to Y, it returns what Y is to X, and the gender argument
    ''' belongs to Y. Unknown labels map to "Yakını", and an unknown or empty gender gives neutral
    ''' or combined forms such as "Ebeveyn" or "Damat/Gelin".
    ''' </summary>
    Private Function TersIliskiyiBul(yakinlik As String, tersIliskiSahibiCinsiyet As String) As String
        Select Case yakinlik
            Case "Eşi" : Return "Eşi"
            Case "Dünür" : Return "Dünür"
            Case "Babası", "Annesi", "Ebeveyn"
                If tersIliskiSahibiCinsiyet = "Erkek" Then Return "Oğlu"
                If tersIliskiSahibiCinsiyet = "Kadın" Then Return "Kızı"
                Return "Çocuğu"
            Case "Oğlu", "Kızı", "Çocuğu"
                If tersIliskiSahibiCinsiyet = "Erkek" Then Return "Babası"
                If tersIliskiSahibiCinsiyet = "Kadın" Then Return "Annesi"
                Return "Ebeveyn"
            ' Every sibling label collapses to brother or sister by gender, so inversion never
            ' produces "Abisi" or "Ablası".
            Case "Kardeşi", "Erkek Kardeşi", "Kız Kardeşi", "Abisi", "Ablası"
                If tersIliskiSahibiCinsiyet = "Erkek" Then Return "Erkek Kardeşi"
                If tersIliskiSahibiCinsiyet = "Kadın" Then Return "Kız Kardeşi"
                Return "Kardeşi"
            ' Every grandparent label inverts to "Torun" without looking at gender.
            Case "Dede", "Dede (Baba Tarafı)", "Dede (Anne Tarafı)", "Nene", "Nene (Baba Tarafı)", "Nene (Anne Tarafı)", "Büyükbaba", "Büyükanne"
                Return "Torun"
            Case "Torun"
                If tersIliskiSahibiCinsiyet = "Erkek" Then Return "Dede"
                If tersIliskiSahibiCinsiyet = "Kadın" Then Return "Nene"
                Return "Büyük Ebeveyn"
            Case "Damadı", "Damat"
                If tersIliskiSahibiCinsiyet = "Erkek" Then Return "Kayınpeder"
                If tersIliskiSahibiCinsiyet = "Kadın" Then Return "Kayınvalide"
                Return "Kayın Ebeveyn"
            Case "Gelini", "Gelin"
                If tersIliskiSahibiCinsiyet = "Erkek" Then Return "Kayınpeder"
                If tersIliskiSahibiCinsiyet = "Kadın" Then Return "Kayınvalide"
                Return "Kayın Ebeveyn"
            Case "Kayınpeder", "Kayınvalide"
                If tersIliskiSahibiCinsiyet = "Erkek" Then Return "Damat"
                If tersIliskiSahibiCinsiyet = "Kadın" Then Return "Gelin"
                Return "Damat/Gelin"
            Case "Enişte"
                If tersIliskiSahibiCinsiyet = "Erkek" Then Return "Kayınbirader"
                If tersIliskiSahibiCinsiyet = "Kadın" Then Return "Baldız"
                Return "Yakını"
            Case "Yenge"
                If tersIliskiSahibiCinsiyet = "Erkek" Then Return "Kayınbirader"
                If tersIliskiSahibiCinsiyet = "Kadın" Then Return "Görümce"
                Return "Yakını"
            ' These three in-law labels invert to the combined "Enişte/Yenge" without using
            ' gender.
            Case "Kayınbirader", "Baldız", "Görümce"
                Return "Enişte/Yenge"
            Case "Hala", "Teyze", "Amca", "Dayı"
                Return "Yeğen"
            Case "Yeğeni", "Yeğen"
                If tersIliskiSahibiCinsiyet = "Erkek" Then Return "Amca/Dayı"
                If tersIliskiSahibiCinsiyet = "Kadın" Then Return "Hala/Teyze"
                Return "Amca/Dayı/Teyze/Hala"
            Case "Kuzeni", "Kuzen"
                Return "Kuzen"
            Case Else
                Return "Yakını"
        End Select
    End Function

    ''' <summary>
    ''' Composes two hops: ilkYakinlik is the intermediate relative to the source, ikinciYakinlik is
    ''' the target relative to the intermediate, and the result is the target relative to the
    ''' source. Example: "Babası" then "Erkek Kardeşi" gives "Amca". Any pair without a rule falls
    ''' through both Select blocks to the empty string.
    ''' </summary>
    Private Function KuralaGoreYakinlikGetir(ilkYakinlik As String, ikinciYakinlik As String, kaynakCinsiyet As String) As String
        Select Case ilkYakinlik
            Case "Oğlu"
                Select Case ikinciYakinlik
                    Case "Oğlu", "Kızı" : Return "Torun"
                    Case "Eşi" : Return "Gelin"
                    Case "Erkek Kardeşi", "Abisi" : Return "Oğlu"
                    Case "Kız Kardeşi", "Ablası" : Return "Kızı"
                    Case "Kardeşi" : Return "Çocuğu"
                    Case "Kayınpeder", "Kayınvalide" : Return "Dünür"
                    ' The other parent of the source's child is returned as the source's spouse.
                    Case "Annesi" : Return "Eşi"
                    Case "Babası" : Return "Eşi"
                End Select
            Case "Kızı"
                Select Case ikinciYakinlik
                    Case "Oğlu", "Kızı" : Return "Torun"
                    Case "Eşi" : Return "Damat"
                    Case "Erkek Kardeşi", "Abisi" : Return "Oğlu"
                    Case "Kız Kardeşi", "Ablası" : Return "Kızı"
                    Case "Kardeşi" : Return "Çocuğu"
                    Case "Kayınpeder", "Kayınvalide" : Return "Dünür"
                    Case "Annesi" : Return "Eşi"
                    Case "Babası" : Return "Eşi"
                End Select
            Case "Eşi"
                Select Case ikinciYakinlik
                    Case "Oğlu" : Return "Oğlu"
                    Case "Kızı" : Return "Kızı"
                    Case "Erkek Kardeşi", "Abisi" : Return "Kayınbirader"
                    ' The answer depends on the source's gender: a husband gets "Baldız", a wife
                    ' gets "Görümce", and an unknown gender gets the combined form.
                    Case "Kız Kardeşi", "Ablası" : Return If(kaynakCinsiyet = "Erkek", "Baldız", If(kaynakCinsiyet = "Kadın", "Görümce", "Baldız/Görümce"))
                    Case "Kardeşi" : Return "Kayınbirader"
                    Case "Babası" : Return "Kayınpeder"
                    Case "Annesi" : Return "Kayınvalide"
                    Case "Amca", "Dayı" : Return "Eşin Amcası/Dayısı"
                    Case "Hala", "Teyze" : Return "Eşin Halası/Teyzesi"
                End Select
            Case "Erkek Kardeşi", "Abisi"
                Select Case ikinciYakinlik
                    Case "Oğlu", "Kızı", "Torun" : Return "Yeğen"
                    Case "Eşi" : Return "Yenge"
                    Case "Babası" : Return "Babası"
                    Case "Annesi" : Return "Annesi"
                    Case "Erkek Kardeşi", "Abisi" : Return "Erkek Kardeşi"
                    Case "Kız Kardeşi", "Ablası" : Return "Kız Kardeşi"
                End Select
            Case "Kız Kardeşi", "Ablası"
                Select Case ikinciYakinlik
                    Case "Oğlu", "Kızı", "Torun" : Return "Yeğen"
                    Case "Eşi" : Return "Enişte"
                    Case "Babası" : Return "Babası"
                    Case "Annesi" : Return "Annesi"
                    Case "Erkek Kardeşi", "Abisi" : Return "Erkek Kardeşi"
                    Case "Kız Kardeşi", "Ablası" : Return "Kız Kardeşi"
                End Select
            Case "Kardeşi"
                Select Case ikinciYakinlik
                    Case "Eşi" : Return "Yenge/Enişte"
                    Case "Oğlu", "Kızı", "Torun" : Return "Yeğen"
                    Case "Babası" : Return "Babası"
                    Case "Annesi" : Return "Annesi"
                    Case "Erkek Kardeşi", "Abisi" : Return "Erkek Kardeşi"
                    Case "Kız Kardeşi", "Ablası" : Return "Kız Kardeşi"
                End Select
            Case "Babası"
                Select Case ikinciYakinlik
                    Case "Eşi" : Return "Annesi"
                    Case "Kızı" : Return "Kız Kardeşi"
                    Case "Oğlu" : Return "Erkek Kardeşi"
                    Case "Erkek Kardeşi", "Abisi" : Return "Amca"
                    Case "Kız Kardeşi", "Ablası" : Return "Hala"
                    Case "Yeğen" : Return "Kuzen"
                    Case "Torun" : Return "Yeğen"
                    Case "Babası" : Return "Dede (Baba Tarafı)"
                    Case "Annesi" : Return "Nene (Baba Tarafı)"
                End Select
            Case "Annesi"
                Select Case ikinciYakinlik
                    Case "Eşi" : Return "Babası"
                    Case "Kızı" : Return "Kız Kardeşi"
                    Case "Oğlu" : Return "Erkek Kardeşi"
                    Case "Erkek Kardeşi", "Abisi" : Return "Dayı"
                    Case "Kız Kardeşi", "Ablası" : Return "Teyze"
                    Case "Yeğen" : Return "Kuzen"
                    Case "Torun" : Return "Yeğen"
                    Case "Babası" : Return "Dede (Anne Tarafı)"
                    Case "Annesi" : Return "Nene (Anne Tarafı)"
                End Select
            Case "Ebeveyn"
                Select Case ikinciYakinlik
                    Case "Eşi" : Return "Ebeveyn"
                    Case "Kızı" : Return "Kız Kardeşi"
                    Case "Oğlu" : Return "Erkek Kardeşi"
                    ' Under the neutral "Ebeveyn", only "Erkek Kardeşi" and "Kız Kardeşi" match,
                    ' so "Abisi" and "Ablası" fall through to the empty string.
                    Case "Erkek Kardeşi" : Return "Amca/Dayı"
                    Case "Kız Kardeşi" : Return "Hala/Teyze"
                    Case "Babası" : Return "Dede"
                    Case "Annesi" : Return "Nene"
                End Select
            ' Also accepts the combined "Amca/Dayı/Teyze/Hala" that TersIliskiyiBul gives for an
            ' ungendered "Yeğen", so that path can still reach "Kuzen".
            Case "Amca", "Dayı", "Teyze", "Hala", "Amca/Dayı/Teyze/Hala"
                Select Case ikinciYakinlik
                     Case "Oğlu", "Kızı" : Return "Kuzen"
                     Case "Eşi" : Return "Yenge/Enişte"
                End Select
            Case "Damat"
                Select Case ikinciYakinlik
                    Case "Oğlu", "Kızı" : Return "Torun"
                    Case "Eşi" : Return "Kızı"
                    Case "Babası", "Annesi" : Return "Dünür"
                End Select
            Case "Gelin"
                Select Case ikinciYakinlik
                    Case "Oğlu", "Kızı" : Return "Torun"
                    Case "Eşi" : Return "Oğlu"
                    Case "Babası", "Annesi" : Return "Dünür"
                End Select
            Case "Kayınvalide"
                Select Case ikinciYakinlik
                    Case "Eşi" : Return "Kayınpeder"
                    Case "Oğlu", "Kızı" : Return "Eşi"
                End Select
            Case "Kayınpeder"
                Select Case ikinciYakinlik
                    Case "Eşi" : Return "Kayınvalide"
                    Case "Oğlu", "Kızı" : Return "Eşi"
                End Select
            Case "Torun"
                Select Case ikinciYakinlik
                    Case "Kardeşi", "Erkek Kardeşi", "Kız Kardeşi" : Return "Torun"
                End Select
            Case "Dede", "Dede (Baba Tarafı)", "Dede (Anne Tarafı)"
                Select Case ikinciYakinlik
                    Case "Eşi" : Return "Nene"
                End Select
            Case "Nene", "Nene (Baba Tarafı)", "Nene (Anne Tarafı)"
                Select Case ikinciYakinlik
                    Case "Eşi" : Return "Dede"
                End Select
        End Select
        ' Reached when ilkYakinlik is unknown or its inner Select found no match.
        Return ""
    End Function

    ''' <summary>
    ''' Loads every edge whose source belongs to the family. Targets outside the family are returned
    ''' too and can act as intermediates, but their gender comes back empty because they are not in
    ''' the map.
    ''' </summary>
    Private Function GetirTumAileIliskileri(aileId As Integer) As List(Of Iliski)
        Dim iliskiler As New List(Of Iliski)
        Dim sorgu As String = "
            SELECT mi.KaynakMusteriID, mi.HedefMusteriID, yt.TipAdi
            FROM MusteriIliskileri mi
            JOIN YakinlikTipleri yt ON mi.YakinlikTipiID = yt.YakinlikTipiID
            WHERE mi.KaynakMusteriID IN (SELECT MusteriId FROM Musteriler WHERE AileID = @aileId)"

        ' The Using blocks dispose the reader, command and connection in reverse order, even when
        ' an exception is thrown.
        Using baglanti = VeriTabani.BaglantiAc()
            Using komut As New SQLite.SQLiteCommand(sorgu, baglanti)
                ' The family id is bound as a parameter instead of being concatenated into the SQL
                ' text.
                komut.Parameters.AddWithValue("@aileId", aileId)
                Using okuyucu = komut.ExecuteReader()
                    While okuyucu.Read()
                        iliskiler.Add(New Iliski With {
                            .KaynakId = Convert.ToInt32(okuyucu("KaynakMusteriID")),
                            .HedefId = Convert.ToInt32(okuyucu("HedefMusteriID")),
                            .Yakinlik = okuyucu("TipAdi").ToString()
                        })
                    End While
                End Using
            End Using
        End Using
        Return iliskiler
    End Function

    ''' <summary>
    ''' Only the neutral "Kardeşi" is refined. Every other label, and any value with an unknown
    ''' gender, passes through unchanged. Only forward direct edges use this; reversed edges get
    ''' their gender from TersIliskiyiBul.
    ''' </summary>
    Private Function YakinligiNetlestir(yakinlik As String, hedefCinsiyet As String) As String
        If yakinlik = "Kardeşi" Then
            Select Case hedefCinsiyet
                Case "Erkek" : Return "Erkek Kardeşi"
                Case "Kadın" : Return "Kız Kardeşi"
            End Select
        End If
        Return yakinlik
    End Function
End Module
