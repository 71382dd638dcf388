Imports dotnetKargoClient

''' <summary>
''' Each test builds its own Dunya, so its IDs and names are fresh, and the EkranTesti constructor
''' closes leftover screens and clears Mesajlar.
''' </summary>
Public Class SubeTestleri
    Inherits EkranTesti

    ''' <summary>
    ''' Rows(0) throws when no parcel has this ID, which fails the test.
    ''' </summary>
    Private Function Kargo(ByVal id As Integer) As DataRow
        Return Sorgula("select * from kargolar where kargoID = " & id).Rows(0)
    End Function

    ''' <summary>
    ''' Newest operation first, on the assumption that islemID grows with each insert.
    ''' </summary>
    Private Function SonIslem(ByVal id As Integer) As DataRow
        Return Sorgula("select * from kargorotaislemleri where kargoID = " & id & " order by islemID desc").Rows(0)
    End Function

    ''' <summary>Puts a parcel on the vehicle from one stop to the next, as loading it would.</summary>
    Private Sub AractaOlsun(ByVal id As Integer, ByVal rotasira As String, ByVal kaynak As Integer, ByVal hedef As Integer, ByVal sira As Integer)
        ' rotasira is spliced in as SQL text, so a caller can pass either a number or a column
        ' name such as "rotatoplam".
        Sorgula("update kargolar set rotasira = " & rotasira & " where kargoID = " & id)
        ' This row mirrors the record a load writes: kaynak to hedef is the leg and sira is its
        ' step.
        Sorgula("insert into kargorotaislemleri (kargoID, kaynaksubeID, hedefsubeID, islem, sira, tarih) values (" & id & ", " & kaynak & ", " & hedef & ", 'Araca Yüklendi', " & sira & ", '01.01.2026')")
    End Sub

    ''' <summary>
    ''' This test covers the whole registration: route preview, receiver lookup when the TC box
    ''' loses focus, price calculation, saving, enabling the receipt button and clearing the form on
    ''' cancel.
    ''' </summary>
    <Fact>
    Public Sub KargoRotasiylaKaydedilirVeFisiBasilir()
        Dim d As New Dunya
        Dim tc = "7" & d.Ek.Replace("x", "0")
        MusteriEkle(tc, "Veli", "Kaya", "444", "Bornova")
        Calistir(Sub()
                     Dim f = d.SubeAc(d.B1)
                     f.cbHedefSube.SelectedValue = d.B3
                     ' For B1 to B3 the route goes up B1, S1, R1 and down R2, B3. The total is 5 +
                     ' 10 to R1 plus 8 from R2 to B3, which gives 23 km; the 500 km between
                     ' regions is shown on its own line and not added.
                     Assert.Equal({d.Ad(d.B1), d.Ad(d.S1), d.Ad(d.R1), d.Ad(d.R2), d.Ad(d.B3), "", "Bölgeler arası mesafe: 500", "Toplam Mesafe: 23 km"}, f.lbRota.Items.Cast(Of String))
                     f.tbAliciTC.Text = tc
                     ' The Leave handler is called directly because no real focus change happens.
                     ' It finds the customer added above and fills in the receiver address.
                     Isleyici(f, "tbAliciTC_Leave")
                     Assert.Equal("Bornova", f.tbAliciAdres.Text)
                     f.tbGonderenTC.Text = "11"
                     ' A comma is the decimal separator here.
                     Dim kultur = Threading.Thread.CurrentThread.CurrentCulture
                     ' Under tr-TR, "2,5" parses as 2.5.
                     Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("tr-TR")
                     f.tbKoliAgirlik.Text = "2,5"
                     f.tbKoliBoyutu.Text = "3"
                     Olay(f.bt_hesapla, "Click")
                     ' The expected price is weight times size, 2,5 × 3 = 7,5, written back with a
                     ' comma.
                     Assert.Equal("7,5", f.tbFaturaTutar.Text)
                     Assert.False(f.btnFisBas.Enabled)
                     Olay(f.bt_kaydet, "Click")
                     ' The culture is put back once saving is done.
                     Threading.Thread.CurrentThread.CurrentCulture = kultur
                     Assert.True(f.btnFisBas.Enabled)
                     Olay(f.bt_İPTAL, "Click")
                     ' After cancel, every field checked here must be empty.
                     Assert.Equal("", f.tbAliciTC.Text & f.tbKoliAgirlik.Text & f.tbFaturaTutar.Text)
                 End Sub)
        ' The save confirmation must be the only message box shown.
        Assert.Equal({"Kargo Başarıyla Eklendi"}, Mesajlar)
        Dim k = Kargo(Sorgula("select max(kargoID) from kargolar").Rows(0)(0))
        ' rotatoplam is 5, counting the route entries after the sender branch (S1, R1, 0, R2, B3).
        ' rotasira 0 means no leg has been travelled yet.
        Assert.Equal({"11", tc, CStr(d.B1), CStr(d.B3), "5", "0"}, {k("gonderenTC"), k("aliciTC"), CStr(k("gonderenSube")), CStr(k("aliciSube")), CStr(k("rotatoplam")), CStr(k("rotasira"))})
        Assert.Equal({2.5, 7.5}, {k("urunAgirlik"), k("ucret")})
        ' kargorotalar holds the route without the starting branch, keeps 0 for the region
        ' crossing, and is ordered by sira.
        Assert.Equal({d.S1, d.R1, 0, d.R2, d.B3}, Sorgula("select subeID from kargorotalar where kargoID = " & k("kargoID") & " order by sira").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
        Dim islem = SonIslem(k("kargoID"))
        ' The first operation has source 0 and the sender branch as target, which records the
        ' hand-over from the customer.
        Assert.Equal({"0", CStr(d.B1), "kargo müşteriden teslim alındı"}, {CStr(islem("kaynaksubeID")), CStr(islem("hedefsubeID")), islem("islem")})
    End Sub

    <Fact>
    Public Sub FisKargoNumarasiVeAliciylaBasilir()
        Dim d As New Dunya
        Dim id = d.KargoKaydet(d.B1, d.B2, Sub(f)
                                                Olay(f.btnFisBas, "Click")
                                                ' Acik returns the most recently opened receipt
                                                ' form.
                                                Dim fis = Acik(Of fisalici)()
                                                Dim no = Sorgula("select max(kargoID) from kargolar").Rows(0)(0)
                                                Assert.Equal({CStr(no), "Alıcı", d.Ad(d.B2)}, {fis.lblkargoıd.Text, fis.lblad.Text, fis.lblhedefsube.Text})
                                            End Sub)
    End Sub

    ''' <summary>
    ''' Each refused step, whether empty weight, non-numeric size or missing target, shows one
    ''' message box, and the boxes are collected in order.
    ''' </summary>
    <Fact>
    Public Sub HedefSecilmedenKargoKaydedilmez()
        Dim d As New Dunya
        Calistir(Sub()
                     Dim f As New SubeEkran
                     f.SubeSec(d.B1, d.Ad(d.B1), True)
                     f.tbKoliAgirlik.Text = ""
                     Olay(f.bt_kaydet, "Click")
                     f.tbKoliAgirlik.Text = "1"
                     f.tbKoliBoyutu.Text = "bir"
                     Olay(f.bt_hesapla, "Click")
                     f.tbKoliBoyutu.Text = "1"
                     Olay(f.bt_kaydet, "Click")
                 End Sub)
        Dim olcu = "Koli ağırlığı ve boyutu için numerik bir değer girmelisiniz"
        ' Exactly these three messages appear, so no step showed any other box.
        Assert.Equal({olcu, olcu, "Hedef Şube Seçmediniz"}, Mesajlar)
    End Sub

    <Fact>
    Public Sub AyniSubeyeGidenKargoRotasizKaydedilir()
        Dim d As New Dunya
        ' When source and target are the same branch, the parcel is saved with rotatoplam 0.
        Dim id = d.KargoKaydet(d.B2, d.B2)
        Assert.Equal({CStr(d.B2), "0"}, {CStr(Kargo(id)("aliciSube")), CStr(Kargo(id)("rotatoplam"))})
    End Sub

    <Fact>
    Public Sub MusteriBulunurEklenirVeGondericiyeYazilir()
        Dim d As New Dunya
        Dim tc = "8" & d.Ek
        Calistir(Sub()
                     Dim f = d.SubeAc(d.B1)
                     ' Ui's timer hands the open modal dialog to this action once and then clears
                     ' it. The action adds a customer on the second tab, then picks that customer
                     ' in the list and double-clicks to return them.
                     DialogdaYap = Sub(dialog)
                                       Dim m = CType(dialog, MusteriBulEkle)
                                       m.TabControl1.SelectedIndex = 1
                                       m.tbTC.Text = tc
                                       m.tbAd.Text = "Can"
                                       m.tbSoyad.Text = "Er"
                                       m.tbTelefon.Text = "333"
                                       m.tbAdres.Text = "Konak"
                                       Olay(m.btnEkle, "Click")
                                       m.TabControl1.SelectedIndex = 0
                                       Sec(m.dgvKisiListesi, "tc", tc)
                                       Olay(m.dgvKisiListesi, "DoubleClick")
                                   End Sub
                     ' The sender fields checked next are filled from the customer the dialog
                     ' returned.
                     Isleyici(f, "llbGondericiBul_LinkClicked")
                     Assert.Equal({tc, "Can", "Er", "333", "Konak"}, {f.tbGonderenTC.Text, f.tbGonderenAd.Text, f.tbGonderenSoyad.Text, f.tbGonderenTelefon.Text, f.tbGonderenAdres.Text})
                 End Sub)
        Assert.Equal({"Müşteri Başarı ile Eklendi."}, Mesajlar)
    End Sub

    <Fact>
    Public Sub SecilenKargoSonrakiDuragaGidenAracaYuklenir()
        Dim d As New Dunya
        Dim diger = d.KargoKaydet(d.B1, d.B2)
        Dim id = d.KargoKaydet(d.B1, d.B3)
        Calistir(Sub()
                     Dim f = d.SubeAc(d.B1)
                     f.TabControl1.SelectedTab = f.TabPage2
                     ' Two parcels wait at B1, but only the selected one may be loaded.
                     Sec(f.dgvMusteridenGelenKargolar, "kargoID", id)
                     f.btnAracaYükle.Focus()
                     Olay(f.btnAracaYükle, "Click")
                 End Sub)
        ' The load leg runs from B1 to the next stop on the route, S1.
        Assert.Equal({d.B1, d.S1}, {SonIslem(id)("kaynaksubeID"), SonIslem(id)("hedefsubeID")})
        ' The loaded parcel advances to step 1, while the other parcel stays at 0.
        Assert.Equal({1, 0}, {Kargo(id)("rotasira"), Kargo(diger)("rotasira")})
    End Sub

    ''' <summary>
    ''' Each centre first unloads the parcel and then sends it on. At R1 the next route entry is 0,
    ''' which is skipped, so the parcel is loaded straight for R2.
    ''' </summary>
    <Fact>
    Public Sub MerkezlerKargoyuIndirirVeBolgelerArasiAdimiAtlayarakGonderir()
        Dim d As New Dunya
        Dim id = d.KargoKaydet(d.B1, d.B3)
        ' The parcel starts as if it had already been loaded at B1 for S1 as step 1.
        AractaOlsun(id, "1", d.B1, d.S1, 1)
        Calistir(Sub()
                     For Each merkez In {d.S1, d.R1, d.R2}
                         Dim m As New MerkezEkran
                         m.MerkezBelirle(merkez, d.Ad(merkez), False)
                         m.Show()
                         Sec(m.dgvIndirilecekKargolar, "kargoID", id)
                         m.btnAractanIndir.Focus()
                         Olay(m.btnAractanIndir, "Click")
                         ' After unloading, the latest operation's target is the centre itself.
                         Assert.Equal({"Araçtan İndirildi", CStr(merkez)}, {SonIslem(id)("islem"), CStr(SonIslem(id)("hedefsubeID"))})
                         m.TabControl1.SelectedTab = m.TabPage2
                         Sec(m.dgvGonderilecekKargolar, "kargoID", id)
                         m.btnKargoGonder.Focus()
                         Olay(m.btnKargoGonder, "Click")
                         m.Dispose()
                     Next
                 End Sub)
        ' All five route entries have been passed, so rotasira now equals rotatoplam.
        Assert.Equal(5, Kargo(id)("rotasira"))
        ' The load targets are S1, R1, R2 and B3, and none of them is 0. The like pattern also
        ' matches texts that merely begin with 'Araca Yüklendi'.
        Assert.Equal({d.S1, d.R1, d.R2, d.B3}, Sorgula("select hedefsubeID from kargorotaislemleri where islem like 'Araca Yüklendi%' and kargoID = " & id & " order by islemID").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
    End Sub

    <Fact>
    Public Sub HedefSubeGelenKargoyuAractanIndirir()
        Dim d As New Dunya
        Dim id = d.KargoKaydet(d.B2, d.B1)
        ' The route B2 to B1 is R1, S1, B1, so rotatoplam is 3 and the parcel is placed on its
        ' last leg, S1 to B1.
        AractaOlsun(id, "rotatoplam", d.S1, d.B1, 3)
        Calistir(Sub()
                     Dim f = d.SubeAc(d.B1)
                     f.TabControl1.SelectedTab = f.TabPage3
                     Sec(f.dgvMerkezdenGelenIndirilmemisKargolar, "kargoID", id)
                     Olay(f.btnAractanIndir, "Click")
                 End Sub)
        Assert.Equal("Kargo Araçtan Başarı ile İndirildi", Mesajlar.Last())
        Assert.True(Kargo(id)("indirildi"))
        Assert.Equal({"Araçtan İndirildi", CStr(d.S1), CStr(d.B1)}, {SonIslem(id)("islem"), CStr(SonIslem(id)("kaynaksubeID")), CStr(SonIslem(id)("hedefsubeID"))})
    End Sub

    ''' <summary>
    ''' This helper puts a parcel at its target B1, already unloaded, by setting rotasira to
    ''' rotatoplam and indirildi to 1 instead of going through the loading steps.
    ''' </summary>
    Private Function SubeyeGelmisKargo(ByVal d As Dunya) As Integer
        Dim id = d.KargoKaydet(d.B2, d.B1)
        Sorgula("update kargolar set rotasira = rotatoplam, indirildi = 1 where kargoID = " & id)
        Return id
    End Function

    <Fact>
    Public Sub KargoSubedenTeslimEdilir()
        Dim d As New Dunya
        Dim id = SubeyeGelmisKargo(d)
        Calistir(Sub()
                     Dim f = d.SubeAc(d.B1)
                     ' The grid is cleared so that delivery is attempted with nothing selected.
                     f.dgvMerkezdenGelenKargolar.ClearSelection()
                     Olay(f.btnTeslimEt, "Click")
                     Assert.Equal("Bir kargo seçmelisiniz", Mesajlar.Last())
                     ' The refused attempt must leave the parcel undelivered.
                     Assert.False(Kargo(id)("teslimedildi"))
                     Sec(f.dgvMerkezdenGelenKargolar, "kargoID", id)
                     Olay(f.btnTeslimEt, "Click")
                 End Sub)
        Assert.True(Kargo(id)("teslimedildi"))
        Assert.Equal("Şubeden Teslim Edildi", SonIslem(id)("islem"))
    End Sub

    ''' <summary>
    ''' Both parcels go onto the distribution vehicle. One is delivered, and the other comes back
    ''' only after a reason is given; choosing "Diğer" with an empty text is refused.
    ''' </summary>
    <Fact>
    Public Sub DagitimdakiKargoAdreseTeslimEdilirYaDaSebebiyleDoner()
        Dim d As New Dunya
        Dim teslim = SubeyeGelmisKargo(d)
        Dim donen = SubeyeGelmisKargo(d)
        Calistir(Sub()
                     Dim f = d.SubeAc(d.B1)
                     Olay(f.btnTeslimEdildi, "Click")
                     Assert.Equal("Bir kargo seçmelisiniz", Mesajlar.Last())
                     For Each id In {teslim, donen}
                         Sec(f.dgvDagitim, "kargoID", id)
                         Olay(f.btnDagitimAracinaYukle, "Click")
                     Next
                     Assert.True(Kargo(donen)("dagitimda"))
                     Sec(f.dgvDagitimdanDonus, "kargoID", teslim)
                     Olay(f.btnTeslimEdildi, "Click")
                     Sec(f.dgvDagitimdanDonus, "kargoID", donen)
                     Olay(f.btnTeslimEdilemedi, "Click")
                     f.cbSebepler.SelectedItem = "Diğer"
                     Olay(f.btnTeslimEdilemedi, "Click")
                     f.cbSebepler.SelectedItem = "Diğer"
                     f.tbDigerSebep.Text = "Kapı kapalı"
                     Olay(f.btnTeslimEdilemedi, "Click")
                 End Sub)
        ' The checks look only at the last three messages, since earlier steps add their own.
        Assert.Equal({"Bir sebep belirtmeniz gerekiyor", "Bir sebep belirtmeniz gerekiyor", "Teslim edilemedi işlemi başarı ile eklendi"}, Mesajlar.Skip(Mesajlar.Count - 3))
        Assert.True(Kargo(teslim)("teslimedildi"))
        Assert.Equal("Adrese Teslim Edildi", SonIslem(teslim)("islem"))
        Assert.False(Kargo(donen)("dagitimda"))
        ' The typed reason is stored in parentheses after a fixed text.
        Assert.Equal("Dağtım başarısız (Kapı kapalı)", SonIslem(donen)("islem"))
    End Sub
End Class
