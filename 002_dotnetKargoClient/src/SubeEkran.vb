Imports System.Data.DataTableExtensions

''' <summary>
''' Branch form for taking in a new parcel and moving parcels through their states. Saving writes a
''' kargolar row, its route in kargorotalar and a first kargorotaislemleri entry. Each later button
''' writes one more kargorotaislemleri entry, changes flags or rotasira on kargolar, then rebuilds
''' the grids through dgvGelenKargolariGuncelle.
''' </summary>
Public Class SubeEkran
    ''' <summary>
    ''' Route branch IDs from cbHedefSube_SelectedIndexChanged, already without the first entry
    ''' RotaHesapla returned. It stays Nothing until a target is chosen, or after a failed
    ''' calculation, and bt_kaydet refuses to save while it is Nothing. Its Count becomes
    ''' rotatoplam, and its entries become kargorotalar rows numbered from sira 1.
    ''' </summary>
    Dim rotaSubeIDleri As List(Of Int32)
    Dim dtGelenKargolar As DataTable
    ''' <summary>
    ''' ID to ustMerkezMesafe lookup. It is filled on Load and filled again on every target change
    ''' before the route loop reads it.
    ''' </summary>
    Dim dtUstMerkezMesafeler As DataTable
    Dim dtDagitimAracinaYuklenecekler As DataTable

    ''' <summary>
    ''' The branch this screen acts for, used as the source in inserted operations and as the filter
    ''' in every list query. While subeGuncellensinMi is True it is re-read from cbGonderenSube at
    ''' several entry points; otherwise SubeSec fixes it.
    ''' </summary>
    Dim gonderenSubeID As Integer
    ''' <summary>
    ''' SubeSec sets this to False for the rest of the form's life. If SubeSec runs before the form
    ''' loads, Load also skips binding cbGonderenSube, so the name SubeSec put there stays.
    ''' </summary>
    Dim subeGuncellensinMi As Boolean = True
    ''' <summary>
    ''' Set only by SubeSec when called with kilitle; FormClosed then shows Login again.
    ''' </summary>
    Dim kapatilincaLogin As Boolean = False
    ''' <summary>
    ''' ID of the parcel saved last; btnFisBas passes it to fisalici, and that button is enabled
    ''' only after a save completes.
    ''' </summary>
    Dim kaydedilenKargoID As Integer
    ''' <summary>
    ''' Holds "gonderici" or "alici", set just before the customer search opens, so BilgileriDoldur
    ''' knows which side's fields to fill.
    ''' </summary>
    Dim cagrimTipi As String

    Private Sub bt_kaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_kaydet.Click
        ' Recomputing first rejects non-numeric weight or size and rewrites tbFaturaTutar from the
        ' current values, so the CDbl calls below get numbers and the stored fee matches the
        ' weight and size saved with it.
        If Not FaturaTutariniHesapla() Then Return
        If subeGuncellensinMi Then gonderenSubeID = cbGonderenSube.SelectedValue
        If rotaSubeIDleri Is Nothing Then
            MsgBox("Hedef Şube Seçmediniz", MsgBoxStyle.Exclamation)
            Return
        End If
        Dim adresAlimlimi As Integer = 0
        Dim adresTeslimmi As Integer = 0
        If chAdresTeslim.Checked = True Then
            adresTeslimmi = 1
        End If

        If chAdresAlimli.Checked = True Then
            adresAlimlimi = 1
        End If
        ' rotasira starts at 0, meaning the parcel has not left the sender, and rotatoplam is the
        ' number of route steps. Str always writes a period as the decimal separator and a leading
        ' space for non-negative numbers: CDbl reads "2,5" by the current culture (2.5 under
        ' Turkish settings) and Str then gives " 2.5". DateTime.Now is written in the current
        ' culture's format.
        Dim sorguKargoEkle As String = "INSERT INTO kargolar(" _
                                        & "gonderenTC, aliciTC, gonderenSube, aliciSube, urunTuru, faturaTuru, urunIcerik, urunBoyut, urunAgirlik, odemeTuru, ucret, adresTeslim, adresAlimli,rotasira,rotatoplam,alinmatarihi) VALUES ('" _
                                        & temizle(tbGonderenTC.Text) & "', '" _
                                         & temizle(tbAliciTC.Text) & "', '" _
                                         & temizle(gonderenSubeID) & "', '" _
                                         & temizle(cbHedefSube.SelectedValue) & "', '" _
                                         & temizle(cbKargoTuru.Text) & "', '" _
                                         & temizle(cbFaturaTuru.Text) & "', '" _
                                         & temizle(tbKargoIcerigi.Text) & "', '" _
                                         & Str(CDbl(tbKoliBoyutu.Text)) & "', '" _
                                          & Str(CDbl(tbKoliAgirlik.Text)) & "', '" _
                                         & temizle(cbOdemeTuru.Text) & "', '" _
                                         & Str(CDbl(tbFaturaTutar.Text)) & "', '" _
                                         & adresTeslimmi & "', " _
                                         & adresAlimlimi & ", 0, " _
                                         & rotaSubeIDleri.Count & ",'" & DateTime.Now & "')"

        ' SCOPE_IDENTITY in the same batch gives this insert's number, even when another branch
        ' saves a parcel at the same time.
        Dim kargolar As DataTable = sorgula(sorguKargoEkle & "; select SCOPE_IDENTITY() as sonkargo")
        ' The new ID comes back as a numeric value in column sonkargo. It is concatenated into the
        ' queries below and turned into an Integer for kaydedilenKargoID.
        Dim kargoID = kargolar.Rows(0)("sonkargo")

        Dim sira As Integer = 1
        Dim sQuery As String = "insert into kargorotalar (kargoID, sira, subeID) values "
        ' Builds one multi-row VALUES list. For example, route [12, 3, 7] and kargoID 57 give
        ' "(57,1,12), (57,2,3), (57,3,7), ".
        For Each subeID As Int32 In rotaSubeIDleri
            sQuery = sQuery & "(" & kargoID & "," & sira & "," & subeID & "), "
            sira = sira + 1
        Next
        ' Cuts the trailing ", ". With an empty route, this would cut into "values " instead,
        ' which is why the insert below is guarded.
        sQuery = sQuery.Substring(0, sQuery.Length - 2)
        ' A parcel for this same branch has no route steps.
        If rotaSubeIDleri.Count > 0 Then sorgula(sQuery)

        ' Source 0 and target sender with sira 0. This row is what puts the parcel in the sender's
        ' customer-parcel grid, because that query looks for an operation whose hedefsubeID is
        ' this branch and a rotasira of 0.
        Dim sorgu = "insert into kargorotaislemleri (kargoID, kaynaksubeID, hedefsubeID, islem, sira,tarih) values (" & kargoID & ",0," & gonderenSubeID & ",'kargo müşteriden teslim alındı', 0, '" & DateTime.Now & "')"
        sorgula(sorgu)
        kaydedilenKargoID = CInt(kargoID)
        MsgBox("Kargo Başarıyla Eklendi", MsgBoxStyle.Information)
        btnFisBas.Enabled = True
    End Sub

    ''' <summary>
    ''' Both combos list only rows with merkezmi = 0; the sender combo is bound only while
    ''' subeGuncellensinMi is True.
    ''' </summary>
    Private Sub SubeEkran_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If subeGuncellensinMi Then
            cbGonderenSube.DataSource = sorgula("select * from merkezlersubeler where merkezmi = 0")
            cbGonderenSube.DisplayMember = "Adi"
            cbGonderenSube.ValueMember = "ID"
        End If

        cbHedefSube.DataSource = sorgula("select * from merkezlersubeler where merkezmi = 0")
        cbHedefSube.DisplayMember = "Adi"
        cbHedefSube.ValueMember = "ID"

        dgvGelenKargolariGuncelle()

        dtUstMerkezMesafeler = sorgula("select ID, ustMerkezMesafe from merkezlersubeler")
    End Sub

    ''' <summary>
    ''' Fixes the screen to one branch and stops the sender combo from driving gonderenSubeID. With
    ''' kilitle, the combo is disabled and closing the form returns to Login.
    ''' </summary>
    Public Sub SubeSec(ByVal subeID As Int32, ByVal subeAdi As String, Optional ByVal kilitle As Boolean = False)
        subeGuncellensinMi = False
        cbGonderenSube.Text = subeAdi
        gonderenSubeID = subeID
        Me.Text = subeAdi
        If kilitle Then cbGonderenSube.Enabled = False
        If kilitle Then kapatilincaLogin = True

    End Sub

    ''' <summary>
    ''' Rebuilds all five grids for gonderenSubeID, re-reading it from the combo first when allowed.
    ''' The lists differ only in the rotasira/rotatoplam comparison and the teslimedildi, indirildi
    ''' and dagitimda flags, which the button handlers change.
    ''' </summary>
    Sub dgvGelenKargolariGuncelle()
        If subeGuncellensinMi Then gonderenSubeID = cbGonderenSube.SelectedValue

        ' Parcels still at rotasira 0 that have an operation targeting this branch, joined to the
        ' kargorotalar row with sira = rotasira + 1 (sira 1) to get the next branch's ID and name.
        ' The left joins keep parcels with no route steps, which then show an empty next branch.
        Dim MusteridenRotayaVeAracaYuklenecekler = "select merkezlersubeler.Adi as sonrakiSubeAdi , kargolar.*,kargorotalar.subeID as sonrakiSubeID " _
                                                       & "from kargolar  " _
                                                       & "left join kargorotalar on (kargolar.kargoID = kargorotalar.kargoID and kargolar.rotasira + 1 = kargorotalar.sira)  " _
                                                       & "left join merkezlersubeler on (kargorotalar.subeID = merkezlersubeler.ID)  " _
                                                       & "where kargolar.kargoID in  (select kargoID from kargorotaislemleri  where hedefsubeID = " & gonderenSubeID & ")  " _
                                                       & "and kargolar.rotasira = 0"
        Dim dtGelenKargolar As DataTable = sorgula(MusteridenRotayaVeAracaYuklenecekler)
        dgvMusteridenGelenKargolar.DataSource = dtGelenKargolar

        ' Parcels that reached their last step (rotasira = rotatoplam), are addressed here, are
        ' unloaded, not out for distribution and not delivered.
        Dim MerkezdenGeldiSadeceAraciIndirilmemisKargolar = "select * from kargolar where rotasira = rotatoplam and teslimedildi = 0 and indirildi = 1 and dagitimda = 0 and aliciSube = " & gonderenSubeID
        Dim dtMerkezdenGelipIndirilmemis As DataTable = sorgula(MerkezdenGeldiSadeceAraciIndirilmemisKargolar)
        dgvMerkezdenGelenKargolar.DataSource = dtMerkezdenGelipIndirilmemis

        ' Parcels at their last step and addressed here that have not yet been unloaded;
        ' btnAractanIndir moves them on by setting indirildi.
        Dim Merkezden_Ve_Araci_Indirilmemis_Kargolarin_Listesi = "select * from kargolar where rotasira = rotatoplam and teslimedildi = 0 and indirildi = 0 and aliciSube = " & gonderenSubeID
        Dim dtAraciIndirilmemisKargolar As DataTable = sorgula(Merkezden_Ve_Araci_Indirilmemis_Kargolarin_Listesi)
        dgvMerkezdenGelenIndirilmemisKargolar.DataSource = dtAraciIndirilmemisKargolar

        ' This filter is identical to the one on the list above, so dgvDagitim and
        ' dgvMerkezdenGelenKargolar show the same rows.
        Dim arac_Ustunde_Teslim_Bekleyenlerin_Listesi = "select * from kargolar where rotasira = rotatoplam and teslimedildi = 0 and indirildi = 1 and dagitimda = 0 and aliciSube = " & gonderenSubeID
        Dim dtDagitimaAracinaYuklenecekler As DataTable = sorgula(arac_Ustunde_Teslim_Bekleyenlerin_Listesi)
        dgvDagitim.DataSource = dtDagitimaAracinaYuklenecekler

        ' Parcels out for distribution (dagitimda = 1) waiting for a delivered or failed outcome;
        ' a failure sets dagitimda back to 0.
        Dim dagitimdan_Geri_Gelenlerin_Listesi = "select * from kargolar where rotasira = rotatoplam and teslimedildi = 0 and indirildi = 1 and dagitimda = 1 and aliciSube = " & gonderenSubeID
        Dim dtDagitimdanDonusler As DataTable = sorgula(dagitimdan_Geri_Gelenlerin_Listesi)
        dgvDagitimdanDonus.DataSource = dtDagitimdanDonusler
    End Sub

    ''' <summary>
    ''' Works out the route for the chosen target and shows it in lbRota. It sums ustMerkezMesafe
    ''' for branches with a numeric value, collects the others in bulunanMerkezler, and adds the
    ''' distance between the first two collected ones. Any exception, including a missing distance
    ''' row, drops the route.
    ''' </summary>
    Private Sub cbHedefSube_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHedefSube.SelectedIndexChanged
        Try
            dtUstMerkezMesafeler = sorgula("select ID, ustMerkezMesafe from merkezlersubeler")
            Dim bulunanMerkezler As New List(Of Integer)
            Dim toplamMesafe As Integer = 0
            If subeGuncellensinMi Then gonderenSubeID = cbGonderenSube.SelectedValue
            lbRota.Items.Clear()
            rotaSubeIDleri = RotaHesapla(gonderenSubeID, cbHedefSube.SelectedValue)
            For Each subeID As Int32 In rotaSubeIDleri

                If subeID = 0 Then
                Else
                    ' dtUstMerkezMesafeler is queried through the imported DataTableExtensions.
                    ' FirstOrDefault gives Nothing when the ID has no row, and IsNumeric treats
                    ' that like DBNull, so such a branch is also collected in bulunanMerkezler.
                    Dim StrMesafe = (From sube In dtUstMerkezMesafeler
                                     Where sube("ID") = subeID
                                     Select sube("ustMerkezMesafe")).FirstOrDefault()
                    ' Example: RotaHesapla returns [5, 2, 9] with ustMerkezMesafe 40, NULL and 25.
                    ' The total is then 65 and bulunanMerkezler is [2]; with only one entry, no
                    ' inter-region line is added.
                    If (IsNumeric(StrMesafe)) Then
                        toplamMesafe = toplamMesafe + StrMesafe
                        lbRota.Items.Add(SubeAdiGetir(subeID).Trim)
                    Else
                        lbRota.Items.Add(SubeAdiGetir(subeID).Trim)
                        bulunanMerkezler.Add(subeID)
                    End If
                End If
            Next

            ' Removes the first returned entry before saving, so kargorotalar sira 1 is the second
            ' one; in the example the saved route is [2, 9] with rotatoplam 2. An empty list
            ' throws here and ends in the Catch.
            rotaSubeIDleri.RemoveAt(0)
            lbRota.Items.Add(String.Empty)

            If bulunanMerkezler.Count > 1 Then
                Dim bolgelerarasimesafe As Double = bolgelerArasiMesafeHesapla(bulunanMerkezler(0), bulunanMerkezler(1))
                lbRota.Items.Add("Bölgeler arası mesafe: " & bolgelerarasimesafe)
            End If

            lbRota.Items.Add("Toplam Mesafe: " & toplamMesafe & " km")
            lblRota.Visible = True
            lbRota.Visible = True

        Catch ex As Exception
            ' A route that could not be worked out in full is not kept for saving.
            rotaSubeIDleri = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The customer form gets this form as cagiranForm; ShowDialog blocks until it closes.
    ''' </summary>
    Private Sub llbGondericiBul_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbGondericiBul.LinkClicked
        cagrimTipi = "gonderici"
        Dim musteriBul As New MusteriBulEkle()
        musteriBul.cagiranForm = Me
        musteriBul.ShowDialog()
    End Sub

    ''' <summary>
    ''' Parses only digits with optional surrounding spaces, using the invariant culture, so " 12345
    ''' " becomes 12345 and anything else returns without a lookup. Writing the Long back out means
    ''' the query holds digits only.
    ''' </summary>
    Private Sub tbGonderenTC_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbGonderenTC.Leave
        Dim gonderenTC As Long
        If Not Long.TryParse(tbGonderenTC.Text, System.Globalization.NumberStyles.AllowLeadingWhite Or System.Globalization.NumberStyles.AllowTrailingWhite, System.Globalization.CultureInfo.InvariantCulture, gonderenTC) Then Return
        Dim musteri As DataTable = sorgula("select * from musteriler where tc = " & gonderenTC.ToString(System.Globalization.CultureInfo.InvariantCulture))
        ' When no customer matches, the sender fields keep what they had.
        If Not IsNothing(musteri) AndAlso musteri.Rows.Count > 0 Then
            tbGonderenAd.Text = musteri.Rows(0)("ad")
            tbGonderenSoyad.Text = musteri.Rows(0)("soyad")
            tbGonderenTelefon.Text = musteri.Rows(0)("telefon")
            tbGonderenAdres.Text = musteri.Rows(0)("adres")
        End If
    End Sub

    ''' <summary>
    ''' Public so another form can fill the sender or receiver side. Any value of cagrimTipi other
    ''' than the two tested, including Nothing before either link is clicked, changes nothing.
    ''' </summary>
    Public Sub BilgileriDoldur(ByVal tc As String, ByVal ad As String, ByVal soyad As String, ByVal telefon As String, ByVal adres As String)

        If cagrimTipi = "gonderici" Then
            tbGonderenAd.Text = ad
            tbGonderenSoyad.Text = soyad
            tbGonderenTelefon.Text = telefon
            tbGonderenAdres.Text = adres
            tbGonderenTC.Text = tc
        ElseIf cagrimTipi = "alici" Then
            tbAliciAd.Text = ad
            tbAliciSoyad.Text = soyad
            tbAliciTelefon.Text = telefon
            tbAliciAdres.Text = adres
            tbAliciTC.Text = tc

        End If
    End Sub

    Private Sub llbAliciBul_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbAliciBul.LinkClicked
        cagrimTipi = "alici"
        Dim musteriBul As New MusteriBulEkle()
        musteriBul.cagiranForm = Me
        musteriBul.ShowDialog()
    End Sub

    Private Sub tbAliciTC_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbAliciTC.Leave
        Dim aliciTC As Long
        If Not Long.TryParse(tbAliciTC.Text, System.Globalization.NumberStyles.AllowLeadingWhite Or System.Globalization.NumberStyles.AllowTrailingWhite, System.Globalization.CultureInfo.InvariantCulture, aliciTC) Then Return
        Dim musteri As DataTable = sorgula("select * from musteriler where tc = " & aliciTC.ToString(System.Globalization.CultureInfo.InvariantCulture))
        If Not IsNothing(musteri) AndAlso musteri.Rows.Count > 0 Then
            tbAliciAd.Text = musteri.Rows(0)("ad")
            tbAliciSoyad.Text = musteri.Rows(0)("soyad")
            tbAliciTelefon.Text = musteri.Rows(0)("telefon")
            tbAliciAdres.Text = musteri.Rows(0)("adres")
        End If
    End Sub

    Private Sub bt_hesapla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_hesapla.Click
        FaturaTutariniHesapla()
    End Sub

    ''' <summary>
    ''' Fee is weight times size, for example 2.5 × 4 = 10. The result is written back as text in
    ''' the current culture. It returns False after a message when either value is not numeric, so
    ''' callers can stop.
    ''' </summary>
    Function FaturaTutariniHesapla() As Boolean
        If Not IsNumeric(tbKoliAgirlik.Text) Or Not IsNumeric(tbKoliBoyutu.Text) Then
            MsgBox("Koli ağırlığı ve boyutu için numerik bir değer girmelisiniz", MsgBoxStyle.Exclamation)
            Return False
        End If
        tbFaturaTutar.Text = CDbl(tbKoliAgirlik.Text) * CDbl(tbKoliBoyutu.Text)
        Return True
    End Function
    ''' <summary>
    ''' Clears only text boxes. Combos, check boxes, the chosen route and the receipt button keep
    ''' their state.
    ''' </summary>
    Private Sub bt_İPTAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_İPTAL.Click
        tbAliciAd.Text = ""
        tbAliciAdres.Text = ""
        tbAliciSoyad.Text = ""
        tbAliciTC.Text = ""
        tbAliciTelefon.Text = ""
        tbDigerSebep.Text = ""
        tbFaturaTutar.Text = ""
        tbGonderenAd.Text = ""
        tbGonderenAdres.Text = ""
        tbGonderenSoyad.Text = ""
        tbGonderenTC.Text = ""
        tbGonderenTelefon.Text = ""
        tbKargoIcerigi.Text = ""
        tbKoliAgirlik.Text = ""
        tbKoliBoyutu.Text = ""

    End Sub

    ''' <summary>
    ''' Loads the selected customer parcel for its next branch. It logs "Araca Yüklendi" from this
    ''' branch to sonrakiSubeID with sira rotasira + 1, then raises rotasira, which removes the
    ''' parcel from the rotasira = 0 list on refresh. Only the row of the first entry in
    ''' SelectedCells is handled.
    ''' </summary>
    Private Sub btnAracaYükle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAracaYükle.Click
        If subeGuncellensinMi Then gonderenSubeID = cbGonderenSube.SelectedValue

        If dgvMusteridenGelenKargolar.SelectedCells.Count < 1 Then
            MsgBox("Bir kargo seçmelisiniz", MsgBoxStyle.Exclamation)
            Return
        End If

        Dim rowNumber As Integer = dgvMusteridenGelenKargolar.SelectedCells(0).RowIndex
        Dim kargoID = dgvMusteridenGelenKargolar.Rows(rowNumber).Cells("kargoID").GetEditedFormattedValue(rowNumber, DataGridViewDataErrorContexts.Display)
        Dim sonrakiSubeID = dgvMusteridenGelenKargolar.Rows(rowNumber).Cells("sonrakiSubeID").GetEditedFormattedValue(rowNumber, DataGridViewDataErrorContexts.Display)
        Dim sonrakiSubeAd = dgvMusteridenGelenKargolar.Rows(rowNumber).Cells("sonrakiSubeAdi").GetEditedFormattedValue(rowNumber, DataGridViewDataErrorContexts.Display)
        Dim rotasira = dgvMusteridenGelenKargolar.Rows(rowNumber).Cells("rotasira").GetEditedFormattedValue(rowNumber, DataGridViewDataErrorContexts.Display)
        Dim kaynakSube = dgvMusteridenGelenKargolar.Rows(rowNumber).Cells("gonderenSube").GetEditedFormattedValue(rowNumber, DataGridViewDataErrorContexts.Display)

        ' The cell value is formatted text such as "0"; adding 1 to it is numeric in VB, giving 1.
        Dim sorgu = "insert into kargorotaislemleri (kargoID, kaynaksubeID, hedefsubeID, islem, sira,tarih) values (" _
                                                                           & kargoID & "," _
                                                                           & gonderenSubeID & "," _
                                                                           & sonrakiSubeID & ",'Araca Yüklendi'," _
                                                                           & rotasira + 1 & ", '" _
                                                                           & DateTime.Now & "')"
        sorgula(sorgu)

        Dim sorgu2 = "update kargolar set rotasira = rotasira + 1 where kargoID = " & kargoID
        sorgula(sorgu2)

        dgvGelenKargolariGuncelle()
    End Sub

    ' Tab changes, not Enter: Mono raises Enter on every focus move inside the page, which
    ' rebuilt the list under the user's selection or typing.
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        dgvGelenKargolariGuncelle()
    End Sub

    ''' <summary>
    ''' Counter delivery for the selected arrived parcel. It sets teslimedildi and teslimtarihi,
    ''' then logs an operation with target 0 and sira NULL. gonderenSubeID here is the value from
    ''' the last list refresh or from SubeSec.
    ''' </summary>
    Private Sub btnTeslimEt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeslimEt.Click
        If dgvMerkezdenGelenKargolar.SelectedCells.Count < 1 Then
            MsgBox("Bir kargo seçmelisiniz", MsgBoxStyle.Exclamation)
            Return
        End If

        Dim rowNumber As Integer = dgvMerkezdenGelenKargolar.SelectedCells(0).RowIndex
        Dim kargoID = dgvMerkezdenGelenKargolar.Rows(rowNumber).Cells("kargoID").GetEditedFormattedValue(rowNumber, DataGridViewDataErrorContexts.Display)
        Dim sorgu1 = "update kargolar set teslimedildi = 1, teslimtarihi = '" & DateTime.Now & "' where kargoID = " & kargoID
        sorgula(sorgu1)
        Dim sorgu = "insert into kargorotaislemleri (kargoID, kaynaksubeID, hedefsubeID, islem, sira,tarih) values (" _
                                                                           & kargoID & "," _
                                                                           & gonderenSubeID & ",0,'Şubeden Teslim Edildi', NULL, '" _
                                                                           & DateTime.Now & "')"
        sorgula(sorgu)

        MsgBox("Kargo Teslim Edildi", MsgBoxStyle.Information)
        dgvGelenKargolariGuncelle()

    End Sub

    ''' <summary>
    ''' Unloads the selected parcel. The operation row with the same kargoID and a sira equal to the
    ''' parcel's current rotasira is the one written when rotasira was raised to that value. Its
    ''' source and target are copied into the "Araçtan İndirildi" entry. With no such row, Rows(0)
    ''' throws.
    ''' </summary>
    Private Sub btnAractanIndir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAractanIndir.Click
        If dgvMerkezdenGelenIndirilmemisKargolar.SelectedCells.Count = 0 Then
            MsgBox("Araçtan indirmek için bir kargo seçmeliniz", MsgBoxStyle.Exclamation)
            Return
        End If

        Dim rowNumber As Integer = dgvMerkezdenGelenIndirilmemisKargolar.SelectedCells(0).RowIndex
        Dim kargoID = dgvMerkezdenGelenIndirilmemisKargolar.Rows(rowNumber).Cells("KargoID").GetEditedFormattedValue(rowNumber, DataGridViewDataErrorContexts.Display)
        Dim kargoRotaSira = dgvMerkezdenGelenIndirilmemisKargolar.Rows(rowNumber).Cells("rotasira").GetEditedFormattedValue(rowNumber, DataGridViewDataErrorContexts.Display)

        Dim KargoRotaBilgisi As DataTable = sorgula("select * from kargorotaislemleri where kargoID = " & kargoID & " and sira = " & kargoRotaSira)
        Dim kaynakSubeID = KargoRotaBilgisi.Rows(0)("kaynaksubeID")
        Dim hedefSubeID = KargoRotaBilgisi.Rows(0)("hedefsubeID")


        Dim rotaIslemSorgu As String = "INSERT INTO [dotnetKargo].[dbo].[kargorotaislemleri]" _
                                     & "([kargoID],[kaynaksubeID],[hedefsubeID],[islem],[sira],[tarih])" _
                                     & "VALUES (" _
                                     & kargoID _
                                     & "," _
                                     & kaynakSubeID _
                                     & "," _
                                     & hedefSubeID _
                                     & ",'Araçtan İndirildi'" _
                                     & "," _
                                     & kargoRotaSira _
                                     & ",'" _
                                     & DateTime.Now _
                                     & "')"
        sorgula(rotaIslemSorgu)


        ' Setting indirildi moves the parcel from the not-unloaded grid to the arrived and
        ' distribution grids.
        Dim sorgu As String = "update kargolar set indirildi = 1 where kargoID = " & kargoID
        sorgula(sorgu)
        MsgBox("Kargo Araçtan Başarı ile İndirildi", MsgBoxStyle.Information)
        dgvGelenKargolariGuncelle()
    End Sub

    ''' <summary>
    ''' Matches the pair in either order, so merkez1 = 3, merkez2 = 8 finds a row stored as (8, 3).
    ''' With no row, Rows(0) throws, and cbHedefSube_SelectedIndexChanged then discards the route.
    ''' </summary>
    Private Function bolgelerArasiMesafeHesapla(ByVal merkez1 As Integer, ByVal merkez2 As Integer) As Double
        Dim b1MesafeTablosu As DataTable = sorgula("select * from merkezbolgemesafeler where (merkez1 = " & merkez1 & " and merkez2 = " & merkez2 & ") or(merkez2 = " & merkez1 & " and merkez1 = " & merkez2 & ")")
        Return b1MesafeTablosu.Rows(0)("mesafe")
    End Function

    ''' <summary>
    ''' Sends the selected parcel out for distribution. The operation has both source and target set
    ''' to this branch and keeps the current rotasira as sira. dagitimda = 1 moves the parcel to
    ''' dgvDagitimdanDonus.
    ''' </summary>
    Private Sub btnDagitimAracinaYukle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDagitimAracinaYukle.Click

        If dgvDagitim.SelectedCells.Count < 1 Then
            MsgBox("Dağıtıma çıkartmak için bir ürün seçmelinisiz", MsgBoxStyle.Exclamation)
            Return
        End If

        Dim rowNumber As Integer = dgvDagitim.SelectedCells(0).RowIndex
        Dim kargoID = dgvDagitim.Rows(rowNumber).Cells("kargoID").GetEditedFormattedValue(rowNumber, DataGridViewDataErrorContexts.Display)
        Dim sira = dgvDagitim.Rows(rowNumber).Cells("rotasira").GetEditedFormattedValue(rowNumber, DataGridViewDataErrorContexts.Display)
        MsgBox(kargoID)
        Dim sorgu As String = "INSERT INTO [dotnetKargo].[dbo].[kargorotaislemleri]" _
                                    & "([kargoID],[kaynaksubeID],[hedefsubeID],[islem],[sira],[tarih])" _
                                    & "VALUES (" _
                                    & kargoID _
                                    & "," _
                                    & gonderenSubeID _
                                    & "," _
                                    & gonderenSubeID _
                                    & ",'Dağtıma Çıkarıldı'" _
                                    & "," _
                                    & sira _
                                    & ",'" _
                                    & DateTime.Now _
                                    & "')"
        sorgula(sorgu)

        Dim sorgu3 As String = "update kargolar set dagitimda = 1 where kargoID = " & kargoID
        sorgula(sorgu3)
        MsgBox("Kargo dağıtıma çıkarıldı", MsgBoxStyle.Exclamation)
        dgvGelenKargolariGuncelle()
    End Sub

    ''' <summary>
    ''' Only "Diğer" shows the free-text box, filled with the placeholder that btnTeslimEdilemedi
    ''' treats as not yet filled in.
    ''' </summary>
    Private Sub cbSebepler_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSebepler.SelectedIndexChanged
        If cbSebepler.Text = "Diğer" Then
            tbDigerSebep.Text = "Açıklama Girin"
            tbDigerSebep.Visible = True
        Else
            tbDigerSebep.Visible = False
            tbDigerSebep.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Records a failed delivery with the reason in the operation text, then sets dagitimda back to
    ''' 0 so the parcel returns to the distribution list.
    ''' </summary>
    Private Sub btnTeslimEdilemedi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeslimEdilemedi.Click

        Dim tmpSebep As String = cbSebepler.Text

        If tmpSebep = "Diğer" Then
            tmpSebep = tbDigerSebep.Text
        End If

        ' For a listed reason, the text box was cleared by cbSebepler_SelectedIndexChanged, so
        ' only the combo prompt can block. For "Diğer", the untouched placeholder blocks.
        If cbSebepler.Text = "Teslim Edilememe Sebebini Seçin" Or tbDigerSebep.Text = "Açıklama Girin" Then
            MsgBox("Bir sebep belirtmeniz gerekiyor", MsgBoxStyle.Exclamation)
            Return
        End If

        ' The reason fields are reset before the row check below, so a click with no row selected
        ' also clears the chosen reason.
        tbDigerSebep.Text = "Açıklama Girin"
        tbDigerSebep.Visible = False
        cbSebepler.Text = "Teslim Edilememe Sebebini Seçin"

        If dgvDagitimdanDonus.SelectedCells.Count < 1 Then
            MsgBox("Bir kargo seçmelisiniz.", MsgBoxStyle.Exclamation)
            Return
        End If

        Dim rowNumber As Integer = dgvDagitimdanDonus.SelectedCells(0).RowIndex
        Dim kargoID = dgvDagitimdanDonus.Rows(rowNumber).Cells("kargoID").GetEditedFormattedValue(rowNumber, DataGridViewDataErrorContexts.Display)
        Dim rotasira = dgvDagitimdanDonus.Rows(rowNumber).Cells("rotasira").GetEditedFormattedValue(rowNumber, DataGridViewDataErrorContexts.Display)

        Dim sorgu As String = "INSERT INTO [dotnetKargo].[dbo].[kargorotaislemleri]" _
                                & "([kargoID],[kaynaksubeID],[hedefsubeID],[islem],[sira],[tarih])" _
                                & "VALUES (" _
                                & kargoID _
                                & "," _
                                & gonderenSubeID _
                                & "," _
                                & gonderenSubeID _
                                & ",'Dağtım başarısız (" & temizle(tmpSebep) & ")'" _
                                & "," _
                                & rotasira _
                                & ",'" _
                                & DateTime.Now _
                                & "')"
        sorgula(sorgu)

        Dim sorgu2 = "update kargolar set dagitimda = 0 where kargoID = " & kargoID
        sorgula(sorgu2)
        MsgBox("Teslim edilemedi işlemi başarı ile eklendi", MsgBoxStyle.Information)
        dgvGelenKargolariGuncelle()
    End Sub

    Private Sub tbDigerSebep_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbDigerSebep.MouseClick
        ' Clears the box on click whenever its text contains the placeholder.
        If tbDigerSebep.Text.Contains("Açıklama Girin") Then tbDigerSebep.Text = ""
    End Sub

    ''' <summary>
    ''' Same steps as counter delivery, but for a parcel returning from distribution, logged as
    ''' "Adrese Teslim Edildi".
    ''' </summary>
    Private Sub btnTeslimEdildi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeslimEdildi.Click
        If dgvDagitimdanDonus.SelectedCells.Count < 1 Then
            MsgBox("Bir kargo seçmelisiniz", MsgBoxStyle.Exclamation)
            Return
        End If
        Dim rowNumber As Integer = dgvDagitimdanDonus.SelectedCells(0).RowIndex
        Dim kargoID = dgvDagitimdanDonus.Rows(rowNumber).Cells("kargoID").GetEditedFormattedValue(rowNumber, DataGridViewDataErrorContexts.Display)
        Dim sorgu1 = "update kargolar set teslimedildi = 1, teslimtarihi = '" & DateTime.Now & "' where kargoID = " & kargoID
        sorgula(sorgu1)
        Dim sorgu = "insert into kargorotaislemleri (kargoID, kaynaksubeID, hedefsubeID, islem, sira,tarih) values (" _
                                                                           & kargoID & "," _
                                                                           & gonderenSubeID & ",0,'Adrese Teslim Edildi', NULL, '" _
                                                                           & DateTime.Now & "')"
        sorgula(sorgu)

        MsgBox("Kargo Adrese Teslim Edildi", MsgBoxStyle.Information)
        dgvGelenKargolariGuncelle()

    End Sub

    Private Sub SubeEkran_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Login here is the project's default form instance.
        If kapatilincaLogin Then Login.Show()
    End Sub

    Private Sub dgvDagitimdanDonus_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDagitimdanDonus.CellContentClick

    End Sub

    ''' <summary>
    ''' Opens the receipt without blocking. The labels are filled after Show from the current field
    ''' values, so edits made after saving appear on the receipt.
    ''' </summary>
    Private Sub btnFisBas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFisBas.Click

        Dim fis As New fisalici
        fis.kargoID = kaydedilenKargoID
        fis.Show()
        fis.lblad.Text = tbAliciAd.Text
        fis.lblsoyad.Text = tbAliciSoyad.Text
        fis.lbladres.Text = tbAliciAdres.Text
        fis.lblhedefsube.Text = cbHedefSube.Text
        fis.lbltel.Text = tbAliciTelefon.Text
    End Sub
End Class
