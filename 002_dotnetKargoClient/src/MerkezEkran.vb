''' <summary>
''' Shows a center its two work queues of parcels and moves each parcel one route step at a time.
''' Every list and change goes through `sorgula`, which returns a DataTable for grid binding.
''' `merkezID` is used by both list queries, so `MerkezBelirle` must run before the form loads, or
''' the queries filter on 0. Unloading turns an 'Araca Yüklendi' operation aimed at this center into
''' an 'Araçtan İndirildi' one, which then shows in the send list. Sending records a new 'Araca
''' Yüklendi' operation from this center to the next branch on the parcel's route and advances
''' `rotasira`, the parcel's route position.
''' </summary>
Public Class MerkezEkran
    Dim merkezID As Integer
    Dim kapatilincaLogin As Boolean
    Private Sub MerkezEkran_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        indirilecekKargolariGuncelle()
        gonderilecekKargolariGuncelle()
    End Sub
    Public Sub indirilecekKargolariGuncelle()
        ' Lists operations loaded onto a vehicle whose destination is this center, with the
        ' sending branch's name. `islemID`, `kaynaksubeID`, `hedefsubeID` and `sira` are selected
        ' because the unload button reads them back from the grid row.
        Dim sorgu As String = "select merkezlersubeler.Adi as gonderensubeadi, kargolar.*, kaynaksubeID, hedefsubeID, sira, islemID from kargorotaislemleri " & _
             " left join kargolar on (kargorotaislemleri.kargoID = kargolar.kargoID) " & _
             "left join merkezlersubeler on (kargolar.gonderenSube = merkezlersubeler.ID)" & _
             " where islem = 'Araca Yüklendi' and hedefsubeID = " & merkezID & " order by merkezlersubeler.ID asc "
        dgvIndirilecekKargolar.DataSource = sorgula(sorgu)
    End Sub

    Public Sub gonderilecekKargolariGuncelle()
        ' Lists parcels unloaded at this center and joins the route step at `rotasira + 1` to find
        ' the next branch and its name.
        Dim sorgu As String = "select merkezlersubeler.Adi as sonrakiSubeAdi , kargolar.*,kargorotalar.subeID as sonrakiSubeID , islemID from kargorotaislemleri " & _
              "left join kargolar on (kargorotaislemleri.kargoID = kargolar.kargoID) " & _
              "left join kargorotalar on (kargolar.kargoID = kargorotalar.kargoID and kargolar.rotasira + 1 = kargorotalar.sira) " & _
              " left join merkezlersubeler on (kargorotalar.subeID = merkezlersubeler.ID)" & _
              " where islem = 'Araçtan İndirildi' and hedefsubeID = " & merkezID & " order by merkezlersubeler.ID asc "
        dgvGonderilecekKargolar.DataSource = sorgula(sorgu)
        ' A row whose next step has `subeID` 0 is re-resolved one step further, at `rotasira + 2`.
        ' For example, with `rotasira` 2 and step 3 holding branch 0, the cells are overwritten
        ' with step 4's branch. The send button applies the same skip when it computes the new
        ' `sira`.
        For Each dgvr As DataGridViewRow In dgvGonderilecekKargolar.Rows
            Dim sonrakiSubeID = dgvr.Cells("sonrakiSubeID").GetEditedFormattedValue(dgvr.Index, DataGridViewDataErrorContexts.Display)
            Dim kargoID = dgvr.Cells("kargoID").GetEditedFormattedValue(dgvr.Index, DataGridViewDataErrorContexts.Display)
            If sonrakiSubeID = 0 Then
                Dim sonrakiSubeSorgu = "select kargorotalar.subeID as sonrakiSubeID, merkezlersubeler.Adi as sonrakiSubeAdi from kargolar " &
                                "left join kargorotalar on (kargolar.kargoID = kargorotalar.kargoID and kargolar.rotasira + 2 = kargorotalar.sira)" &
                               "left join merkezlersubeler on (kargorotalar.subeID = merkezlersubeler.ID)" &
                               "where kargolar.kargoID = " & kargoID
                Dim dt As DataTable = sorgula(sonrakiSubeSorgu)
                Dim dr As DataRow = dt.Rows(0)
                dgvr.Cells("sonrakiSubeID").Value = dr("sonrakisubeID")
                dgvr.Cells("sonrakiSubeAdi").Value = dr("sonrakiSubeAdi")

            End If
        Next

    End Sub

    
    ''' <summary>
    ''' Must run before the form is shown, because the Load handler queries with `merkezID`.
    ''' `_kapatilincaLogin` decides whether closing this form brings the login form back.
    ''' </summary>
    Public Sub MerkezBelirle(ByVal _merkezID As Integer, ByVal merkezadi As String, ByVal _kapatilincaLogin As Boolean)
        merkezID = _merkezID
        lbMerkezAdi.Text = merkezadi
        lbMerkezAdi2.Text = merkezadi
        Me.Text = merkezadi
        kapatilincaLogin = _kapatilincaLogin
    End Sub

    Private Sub btnAractanIndir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAractanIndir.Click
        If dgvIndirilecekKargolar.SelectedCells.Count = 0 Then
            Exit Sub
        End If

        ' Only the row of the first selected cell is processed, even when cells from several rows
        ' are selected.
        Dim rowIndex = dgvIndirilecekKargolar.SelectedCells(0).RowIndex
        Dim islemID = dgvIndirilecekKargolar.Rows(rowIndex).Cells("islemID").GetEditedFormattedValue(rowIndex, DataGridViewDataErrorContexts.Display)
        Dim kargoID = dgvIndirilecekKargolar.Rows(rowIndex).Cells("kargoID").GetEditedFormattedValue(rowIndex, DataGridViewDataErrorContexts.Display)
        Dim kaynakSubeID = dgvIndirilecekKargolar.Rows(rowIndex).Cells("kaynaksubeID").GetEditedFormattedValue(rowIndex, DataGridViewDataErrorContexts.Display)
        Dim hedefSubeID = dgvIndirilecekKargolar.Rows(rowIndex).Cells("hedefsubeID").GetEditedFormattedValue(rowIndex, DataGridViewDataErrorContexts.Display)
        Dim sira = dgvIndirilecekKargolar.Rows(rowIndex).Cells("sira").GetEditedFormattedValue(rowIndex, DataGridViewDataErrorContexts.Display)

        ' The trailing period makes the value differ from the exact 'Araca Yüklendi' filter, so
        ' this operation leaves the unload list but stays in the table.
        Dim sorgu = "update kargorotaislemleri set islem = 'Araca Yüklendi.' where islemID = " & islemID

        sorgula(sorgu)

        ' The new operation copies the source, destination and `sira` of the loaded one and only
        ' changes the status. The date is concatenated as text in the current culture's format.
        Dim yeniRotaIslemiSorgu = "insert into kargorotaislemleri (kargoID, kaynaksubeID, hedefsubeID, islem, sira,tarih) " &
            "values (" & kargoID & "," & kaynakSubeID & "," & hedefSubeID & ",'Araçtan İndirildi', " & sira & ", '" & Date.Now & "')"

        sorgula(yeniRotaIslemiSorgu)
        ' Only the unload list is refreshed here. The send list is rebuilt when the tab changes.
        indirilecekKargolariGuncelle()
    End Sub

    Private Sub btnKargoGonder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKargoGonder.Click
        If dgvGonderilecekKargolar.SelectedCells.Count = 0 Then
            MsgBox("Gönderilecek bir kargo seçmelisiniz", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim rowIndex = dgvGonderilecekKargolar.SelectedCells(0).RowIndex
        Dim kargoID = dgvGonderilecekKargolar.Rows(rowIndex).Cells("kargoID").GetEditedFormattedValue(rowIndex, DataGridViewDataErrorContexts.Display)

        ' Reads the route step right after the parcel's current `rotasira` to decide how far the
        ' route position advances.
        Dim rotaSorgu As String = "select kargolar.kargoID, rotasira, kargorotalar.* from kargolar " &
        " left join kargorotalar on (kargolar.kargoID = kargorotalar.kargoID and kargolar.rotasira + 1 = kargorotalar.sira)" &
       " where kargolar.kargoID = " & kargoID
        Dim dt As DataTable = sorgula(rotaSorgu)
        Dim dr As DataRow = dt.Rows(0)
        Dim addedSira As Integer = 1
        ' A step with branch 0 is skipped. With `rotasira` 3, if step 4 has branch 0, `addedSira`
        ' is 2, the new operation gets `sira` 5, and `rotasira` becomes 5.
        If dr("subeID") = 0 Then
            addedSira = 2 'Şimdilik işlem bitiyor son merkeze geldiğinden kaç kademe dolacaksa rotasıra o kadar artıyor.
        Else
            addedSira = 1
        End If

        ' This value comes from the grid, so it may be the `rotasira + 2` branch filled in by the
        ' list refresh.
        Dim sonrakiSubeID = dgvGonderilecekKargolar.Rows(rowIndex).Cells("sonrakiSubeID").GetEditedFormattedValue(rowIndex, DataGridViewDataErrorContexts.Display)
        Dim sonrakiSubeAdi = dgvGonderilecekKargolar.Rows(rowIndex).Cells("sonrakiSubeAdi").GetEditedFormattedValue(rowIndex, DataGridViewDataErrorContexts.Display)
        Dim currentRotaSira = dgvGonderilecekKargolar.Rows(rowIndex).Cells("rotasira").GetEditedFormattedValue(rowIndex, DataGridViewDataErrorContexts.Display)
        Dim gonderenSube = dgvGonderilecekKargolar.Rows(rowIndex).Cells("gonderenSube").GetEditedFormattedValue(rowIndex, DataGridViewDataErrorContexts.Display)
        Dim eskiIslemID = dgvGonderilecekKargolar.Rows(rowIndex).Cells("islemID").GetEditedFormattedValue(rowIndex, DataGridViewDataErrorContexts.Display)
        ' The period takes the row out of the send list's exact 'Araçtan İndirildi' filter.
        Dim oncekiIslem = "update kargorotaislemleri set islem = 'Araçtan İndirildi.' where islemID = " & eskiIslemID
        sorgula(oncekiIslem)

        ' This center is the source. The destination is the next branch shown in the row.
        Dim yeniRotaIslemiSorgu = "insert into kargorotaislemleri (kargoID, kaynaksubeID, hedefsubeID, islem, sira, tarih) " &
            "values (" & kargoID & "," & merkezID & "," & sonrakiSubeID & ",'Araca Yüklendi'," & currentRotaSira + addedSira & ", '" & Date.Now & "')"
        sorgula(yeniRotaIslemiSorgu)
        ' Advances the route position by the same step, so the next lookup at `rotasira + 1` finds
        ' the following branch.
        Dim sorgu = "update kargolar set rotasira = rotasira + " & addedSira & " where kargoID = " & kargoID
        sorgula(sorgu)
        gonderilecekKargolariGuncelle()
    End Sub

    ' Tab changes, not Enter: Mono raises Enter on every focus move inside the page, which
    ' rebuilt the list under the user's selection or typing.
    Private Sub TabControl1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Both `SelectedIndexChanged` handlers run on each tab switch, so both lists are rebuilt
        ' together.
        gonderilecekKargolariGuncelle()
    End Sub

    ''' <summary>
    ''' Refreshes the unload list on every tab switch.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        indirilecekKargolariGuncelle()
    End Sub

    Private Sub MerkezEkran_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The login form is shown again only when `MerkezBelirle` was given True.
        If kapatilincaLogin Then
            Login.Show()
        End If
    End Sub
End Class
