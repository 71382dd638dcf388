Imports dotnetKargoClient

Public Class GirisTestleri
    Inherits EkranTesti

    <Fact>
    Public Sub AdminMerkezVeSubeKullanicilariKendiEkranlariniAcar()
        Dim d As New Dunya
        Calistir(Sub()
                     GirisEkrani.Show()
                     GirisEkrani.tbKullaniciAdi.Text = "a"
                     GirisEkrani.tbSifre.Text = "1"
                     Olay(GirisEkrani.btnGiris, "Click")
                     Assert.True(YonetimPaneli.Visible)
                     Assert.False(GirisEkrani.Visible)
                     YonetimPaneli.Close()
                     Assert.True(GirisEkrani.Visible)

                     GirisEkrani.tbKullaniciAdi.Text = d.Ad(d.B1)
                     GirisEkrani.tbSifre.Text = d.Ad(d.B1)
                     Olay(GirisEkrani.tbSifre, "KeyPress", New KeyPressEventArgs(ChrW(13)))
                     Dim sube = Acik(Of SubeEkran)()
                     Assert.Equal(d.Ad(d.B1), sube.Text)
                     Assert.False(sube.cbGonderenSube.Enabled)
                     sube.Close()
                     Assert.True(GirisEkrani.Visible)

                     GirisEkrani.tbKullaniciAdi.Text = d.Ad(d.S1)
                     GirisEkrani.tbSifre.Text = d.Ad(d.S1)
                     Olay(GirisEkrani.btnGiris, "Click")
                     Assert.Equal(d.Ad(d.S1), Acik(Of MerkezEkran)().Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub YanlisSifreReddedilir()
        Dim d As New Dunya
        Calistir(Sub()
                     GirisEkrani.Show()
                     GirisEkrani.tbKullaniciAdi.Text = d.Ad(d.B1)
                     GirisEkrani.tbSifre.Text = "yanlis"
                     Olay(GirisEkrani.btnGiris, "Click")
                     Assert.True(GirisEkrani.Visible)
                 End Sub)
        Assert.Equal({"Kullanıcı Adı veya Şifre Hatalı!"}, Mesajlar)
    End Sub
End Class

Public Class AdminTestleri
    Inherits EkranTesti

    Private Function Say(ByVal sql As String) As Integer
        Return Sorgula("select count(*) from " & sql).Rows(0)(0)
    End Function

    <Fact>
    Public Sub AnaMerkezHerAnaMerkezeMesafesiyleEklenir()
        Dim d As New Dunya
        Dim ad = "Yeni" & d.Ek
        Calistir(Sub()
                     YonetimPaneli.Show()
                     YonetimPaneli.TabControl1.SelectedTab = YonetimPaneli.TabPage1
                     Dim kutular = YonetimPaneli.flpMerkezler.Controls.Cast(Of Control).Select(Function(p) p.Controls(1)).ToList()
                     Assert.Equal(Say("merkezlersubeler where ustMerkez = 0"), kutular.Count)
                     YonetimPaneli.tbAnaMerkezAdi.Text = ad
                     Olay(YonetimPaneli.btnAnaMerkezEkle, "Click")
                     kutular.ForEach(Sub(t)
                                         t.Focus()
                                         t.Text = "120"
                                     End Sub)
                     YonetimPaneli.tbAnaMerkezAdi.Text = "AB"
                     Olay(YonetimPaneli.btnAnaMerkezEkle, "Click")
                     YonetimPaneli.tbAnaMerkezAdi.Focus()
                     YonetimPaneli.tbAnaMerkezAdi.Text = ad
                     YonetimPaneli.btnAnaMerkezEkle.Focus()
                     Olay(YonetimPaneli.btnAnaMerkezEkle, "Click")
                 End Sub)
        Assert.Equal({"Ana Merkez Alanlarına Olan Uzaklığı Girmelisiniz!", "Ana merkez adı 3 karakterden kısa olamaz", " Ana Merkez Başarı ile eklendi."}, Mesajlar)
        Dim yeni = Sorgula("select ID, kademe, merkezmi from merkezlersubeler where Adi = '" & ad & "'").Rows(0)
        Assert.Equal(0, yeni("kademe"))
        Assert.True(yeni("merkezmi"))
        Assert.Equal(120.0, Sorgula("select mesafe from merkezbolgemesafeler where merkez1 = " & yeni("ID") & " and merkez2 = " & d.R1).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub AltMerkezMesafesiVeKullanicisiylaEklenir()
        Dim d As New Dunya
        Dim ad = "Alt" & d.Ek
        Calistir(Sub()
                     YonetimPaneli.Show()
                     Olay(YonetimPaneli.btnEkle, "Click")
                     YonetimPaneli.tvMerkezler.SelectedNode = YonetimPaneli.tvMerkezler.Nodes.Find(d.R2, True).First()
                     YonetimPaneli.tbAltMerkezMesafe.Text = "40"
                     Olay(YonetimPaneli.btnEkle, "Click")
                     YonetimPaneli.tbAltMerkezAdi.Text = ad
                     YonetimPaneli.tbAltMerkezKullaniciAdi.Text = ad
                     Olay(YonetimPaneli.btnEkle, "Click")
                     YonetimPaneli.tbAltMerkezSifre.Text = "sifre"
                     Olay(YonetimPaneli.btnEkle, "Click")
                     Assert.Equal(ad, YonetimPaneli.tvMerkezler.Nodes.Find(d.R2, True).First().Nodes(0).Text)
                 End Sub)
        Assert.Equal({"Üst Merkez Seçmediniz", "Merkez adı boş olamaz", "Şifre boş olamaz", "ekledim galiba"}, Mesajlar)
        Dim yeni = Sorgula("select * from merkezlersubeler where Adi = '" & ad & "'").Rows(0)
        Assert.Equal({d.R2, 1, 40}, {yeni("ustMerkez"), yeni("kademe"), yeni("ustMerkezMesafe")})
        Assert.DoesNotContain("sifre", CStr(yeni("sifre")))
        Calistir(Sub()
                     GirisEkrani.Show()
                     GirisEkrani.tbKullaniciAdi.Text = ad
                     GirisEkrani.tbSifre.Text = "sifre"
                     Olay(GirisEkrani.btnGiris, "Click")
                     Assert.Equal(ad, Acik(Of MerkezEkran)().Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub SubeYalnizcaMerkezeVeGecerliBilgiyleEklenir()
        Dim d As New Dunya
        Dim ad = "Sube" & d.Ek
        Calistir(Sub()
                     YonetimPaneli.Show()
                     YonetimPaneli.tbSubeAdi.Text = "AB"
                     Olay(YonetimPaneli.tbSubeEkle, "Click")
                     YonetimPaneli.tbSubeAdi.Text = ad
                     YonetimPaneli.tbKullaniciAdi.Text = ad
                     YonetimPaneli.tbSifre.Text = "123"
                     YonetimPaneli.tbMesafe.Text = "on"
                     Olay(YonetimPaneli.tbSubeEkle, "Click")
                     ' A comma is the decimal separator here.
                     Dim kultur = Threading.Thread.CurrentThread.CurrentCulture
                     Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("tr-TR")
                     YonetimPaneli.tbMesafe.Text = "15,0"
                     YonetimPaneli.tvSubeler.SelectedNode = YonetimPaneli.tvSubeler.Nodes.Find(d.B3, True).First()
                     Olay(YonetimPaneli.tbSubeEkle, "Click")
                     YonetimPaneli.tvSubeler.SelectedNode = YonetimPaneli.tvSubeler.Nodes.Find(d.S1, True).First()
                     Olay(YonetimPaneli.tbSubeEkle, "Click")
                     Threading.Thread.CurrentThread.CurrentCulture = kultur
                 End Sub)
        Assert.Equal({"Şube adı bu kadar kısa olamaz", "Mesafe alanına numerik bir değer girmelisiniz", "Şubeler yalnızca merkezlere eklenebilir.", "şubeyi ekledim galiba"}, Mesajlar)
        Dim yeni = Sorgula("select * from merkezlersubeler where Adi = '" & ad & "'").Rows(0)
        Assert.Equal({d.S1, 2, 15}, {yeni("ustMerkez"), yeni("kademe"), yeni("ustMerkezMesafe")})
        Assert.False(yeni("merkezmi"))
        Assert.NotEqual("123", yeni("sifre"))
    End Sub

    <Fact>
    Public Sub YalnizcaSecilenAltiBosDugumSorularakSilinir()
        Dim d As New Dunya
        Calistir(Sub()
                     YonetimPaneli.Show()
                     Olay(YonetimPaneli.btnSil, "Click")
                     YonetimPaneli.tvSubeler.SelectedNode = YonetimPaneli.tvSubeler.Nodes.Find(d.S1, True).First()
                     Olay(YonetimPaneli.btnSil, "Click")
                     Cevap = DialogResult.No
                     YonetimPaneli.tvSubeler.SelectedNode = YonetimPaneli.tvSubeler.Nodes.Find(d.B1, True).First()
                     Olay(YonetimPaneli.btnSil, "Click")
                     Assert.Equal(1, Say("merkezlersubeler where ID = " & d.B1))
                     Cevap = DialogResult.Yes
                     Olay(YonetimPaneli.btnSil, "Click")
                     YonetimPaneli.tvMerkezler.SelectedNode = YonetimPaneli.tvMerkezler.Nodes.Find(d.S1, True).First()
                     Olay(YonetimPaneli.btnMerkeziSil, "Click")
                 End Sub)
        Assert.Equal(0, Say("merkezlersubeler where ID in (" & d.B1 & ", " & d.S1 & ")"))
        Assert.Equal("Merkez Seçmediniz", Mesajlar(0))
        Assert.Equal("Seçtiğiniz merkez alt şube içerdiğinden dolayı silinemiyor.", Mesajlar(1))
        Assert.Equal("Seçtiğiniz şube/merkez başarı ile silindi", Mesajlar.Last())
        Assert.Equal(7, Mesajlar.Count)
    End Sub

    <Fact>
    Public Sub MusteriListesiMusterileriGosterir()
        Dim tc = (DateTime.Now.Ticks Mod 100000000000).ToString()
        MusteriEkle(tc, "Ayşe", "Yılmaz", "555", "Kadıköy")
        Calistir(Sub()
                     YonetimPaneli.Show()
                     Isleyici(YonetimPaneli, "TabPage6_Enter")
                     Dim grid = CType(Acik(Of Musterilistesi)().ReportViewer1.Controls(0), DataGridView)
                     Assert.Contains(grid.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells("tc").Value) = tc AndAlso CStr(r.Cells("soyad").Value) = "Yılmaz")
                 End Sub)
    End Sub

    <Fact>
    Public Sub AracSubeyeVerilipGeriAlinir()
        Dim d As New Dunya
        Calistir(Sub()
                     YonetimPaneli.Show()
                     Olay(YonetimPaneli.lbSubelerdekiAraclariGoster, "Click")
                     Dim f = Acik(Of SubelerdekiAraclar)()
                     f.lbSubeler.SelectedValue = d.B2
                     Assert.True(f.lbAracYok.Visible)
                     f.lbMusaitAraclar.SelectedIndex = 0
                     Dim arac = f.lbMusaitAraclar.SelectedValue
                     Olay(f.btnAraciSubeyeEkle, "Click")
                     Assert.Equal(d.B2, Sorgula("select sube from araclar where aracID = " & arac).Rows(0)(0))
                     f.lbSubeler.SelectedValue = d.B2
                     Assert.Equal(Trim(d.Ad(d.B2)) & " (1)", f.lbSubeler.Text)
                     f.lbSubedekiAraclar.SelectedIndex = 0
                     Assert.Equal(arac, f.lbSubedekiAraclar.SelectedValue)
                     Olay(f.btnSubedenAracCek, "Click")
                     Assert.IsType(Of DBNull)(Sorgula("select sube from araclar where aracID = " & arac).Rows(0)(0))
                 End Sub)
    End Sub

    <Fact>
    Public Sub RotaIslemleriYenidenEskiyeIsimleriyleListelenir()
        Dim d As New Dunya
        Dim kargo = d.KargoKaydet(d.B2, d.B1)
        Calistir(Sub()
                     YonetimPaneli.Show()
                     Olay(YonetimPaneli.btnKargoRotaIslemleri, "Click")
                     Dim f = Acik(Of KargoRotaIslemleri)()
                     Sorgula("insert into kargorotaislemleri (kargoID, kaynaksubeID, hedefsubeID, islem, sira, tarih) values (" & kargo & ", " & d.B2 & ", " & d.R1 & ", 'Araca Yüklendi', 1, '01.01.2026')")
                     Olay(f.btnYenile, "Click")
                     Dim ilk = f.dgvKargoRotaIslemler.Rows(0)
                     Assert.Equal({d.Ad(d.B2), d.Ad(d.R1), "Araca Yüklendi"}, {ilk.Cells("kaynaksube").Value, ilk.Cells("hedefsube").Value, ilk.Cells(4).Value})
                     Dim ikinci = f.dgvKargoRotaIslemler.Rows(1)
                     Assert.Equal({"Müşteri", d.Ad(d.B2)}, {ikinci.Cells("kaynaksube").Value, ikinci.Cells("hedefsube").Value})
                     f.dgvKargoRotaIslemler.CurrentCell = ikinci.Cells(0)
                     Olay(f.dgvKargoRotaIslemler, "DoubleClick")
                     Assert.Equal(d.Ad(d.B2), Acik(Of SubeEkran)().Text)
                     f.dgvKargoRotaIslemler.CurrentCell = ilk.Cells(0)
                     Olay(f.dgvKargoRotaIslemler, "DoubleClick")
                     Assert.Equal(d.Ad(d.R1), Acik(Of MerkezEkran)().Text)
                 End Sub)
    End Sub
End Class
