''' <summary>
''' Shows every row of the musteriler table in a grid and lets the user either pick an existing
''' customer or add a new one. A double-click hands the picked row's first five cells to the calling
''' SubeEkran through BilgileriDoldur, then closes the form. Adding goes through MusteriEkle, and
''' the grid reloads on load and on each tab change. The caller must set cagiranForm before the user
''' double-clicks.
''' </summary>
Public Class MusteriBulEkle

    Public cagiranForm As SubeEkran = Nothing

    Private Sub MusteriBulEkle_Load(sender As Object, e As EventArgs) Handles Me.Load
        dgvKisiListesi.DataSource = Sorgula("select * from musteriler")
    End Sub
   
    Private Sub dgvKisiListesi_DoubleClick(sender As Object, e As EventArgs) Handles dgvKisiListesi.DoubleClick
        Try
            ' Cells are read by position from the first selected cell's row, so they depend on the
            ' column order that "select *" returns.
            Dim secilen_row_index As Integer = dgvKisiListesi.SelectedCells(0).RowIndex
            Dim TC As Object = dgvKisiListesi.Rows(secilen_row_index).Cells(0).GetEditedFormattedValue(secilen_row_index, DataGridViewDataErrorContexts.Display)
            Dim ad As Object = dgvKisiListesi.Rows(secilen_row_index).Cells(1).GetEditedFormattedValue(secilen_row_index, DataGridViewDataErrorContexts.Display)
            Dim soyad As Object = dgvKisiListesi.Rows(secilen_row_index).Cells(2).GetEditedFormattedValue(secilen_row_index, DataGridViewDataErrorContexts.Display)
            Dim telefon As Object = dgvKisiListesi.Rows(secilen_row_index).Cells(3).GetEditedFormattedValue(secilen_row_index, DataGridViewDataErrorContexts.Display)
            Dim adres As Object = dgvKisiListesi.Rows(secilen_row_index).Cells(4).GetEditedFormattedValue(secilen_row_index, DataGridViewDataErrorContexts.Display)

            Me.cagiranForm.BilgileriDoldur(CStr(TC), CStr(ad), CStr(soyad), CStr(telefon), CStr(adres))
            Me.Close()
        Catch x As Exception
            ' A failure here, such as cagiranForm still being Nothing, is swallowed and only
            ' asserted in debug builds, so the form simply stays open.
            Diagnostics.Debug.Assert(False, x.Message)

        End Try


    End Sub

    Private Sub btnEkle_Click(sender As Object, e As EventArgs) Handles btnEkle.Click
        Try
            ' The grid is not refreshed here; the new customer appears once the tab changes.
            MusteriEkle(tbTC.Text, tbAd.Text, tbSoyad.Text, tbTelefon.Text, tbAdres.Text)
            MsgBox("Müşteri Başarı ile Eklendi.", MsgBoxStyle.Information, "Başarılı")
        Catch ex As Exception
            MsgBox("Müşteri eklenemedi." + ControlChars.NewLine + ex.Message, MsgBoxStyle.Exclamation, "Başarısız")
        End Try

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Reloading on every tab change makes customers added on the other tab appear (not on Enter,
        ' which Mono raises on every focus move inside the page).
        dgvKisiListesi.DataSource = Sorgula("select * from musteriler")
    End Sub
End Class
