''' <summary>
''' Form that lists cargo route operations in a grid, newest islemID first, and shows names in place
''' of source and target IDs. Each load or refresh clears the grid, refills it from
''' kargorotaislemleri, then loads the merkezlersubeler ID/name table and fills each row's name
''' cells through idDenMerkezAdiGetir, which reads that table. Double-clicking a row opens a center
''' or branch screen for the row's target, chosen by that record's merkezmi flag.
''' </summary>
Public Class KargoRotaIslemleri
    Dim dtTumMerkezlerSubeler As DataTable

    Private Sub KargoRotaIslemleri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dgvKargoRotaIslemleri_Guncelle()
    End Sub

    Private Function idDenMerkezAdiGetir(id As Integer) As String
        If id = 0 Then
            Return "Müşteri"
        Else
            Dim dr As DataRow = (From sube In dtTumMerkezlerSubeler Where sube("ID") = id).FirstOrDefault()
            Return dr("Adi")
        End If
    End Function
    Private Sub dgvKargoRotaIslemleri_Guncelle()

        dgvKargoRotaIslemler.Rows.Clear()

        Dim dtRotaKaydi As DataTable = Sorgula("select * from kargorotaislemleri order by islemID desc ")
        For Each dr In dtRotaKaydi.Rows
            ' The grid's column order differs from the query's: two literal 0 values take grid
            ' positions 2 and 3, and query fields 2 and 3 move to the end.
            dgvKargoRotaIslemler.Rows.Add({dr(0), _
                                          dr(1), _
                                                 0, _
                                                 0, _
                                          dr(4), _
                                          dr(5), _
                                          dr(6), _
                                          dr(2), _
                                          dr(3)
                                                })

        Next
        ' The name table must load before the loop below, because idDenMerkezAdiGetir looks names
        ' up in it.
        dtTumMerkezlerSubeler = Sorgula("select ID, Adi from merkezlersubeler")
        For Each gridSatiri As DataGridViewRow In dgvKargoRotaIslemler.Rows
            Dim index As Integer = gridSatiri.Index
            ' The displayed cell values are passed as Object to an Integer parameter, so they are
            ' converted implicitly when the lookup is called.
            Dim kimdenID As Object = gridSatiri.Cells("kaynakSubeID").GetEditedFormattedValue(index, DataGridViewDataErrorContexts.Display)
            Dim kimeID As Object = gridSatiri.Cells("hedefsubeID").GetEditedFormattedValue(index, DataGridViewDataErrorContexts.Display)
            gridSatiri.Cells("kaynaksube").Value = idDenMerkezAdiGetir(kimdenID)
            gridSatiri.Cells("hedefsube").Value = idDenMerkezAdiGetir(kimeID)
        Next
    End Sub
    Private Sub dgvKargoRotaIslemler_DoubleClick(sender As Object, e As EventArgs) Handles dgvKargoRotaIslemler.DoubleClick
        If dgvKargoRotaIslemler.SelectedCells.Count = 0 Then Exit Sub
        Dim secilenSatir As Integer = dgvKargoRotaIslemler.SelectedCells.Item(0).RowIndex
        Dim id As Object = dgvKargoRotaIslemler.Rows(secilenSatir).Cells("hedefsubeID").GetEditedFormattedValue(secilenSatir, DataGridViewDataErrorContexts.Display)
        ' A target ID of 0 is the customer, with no center record to open, so nothing happens.
        If id = 0 Then
        Else
            Dim subeler As DataTable = Sorgula("select * from merkezlersubeler where ID = " & CInt(id))
            Dim drBirSube As DataRow = subeler.Rows(0)
            ' The merkezmi flag on the target's record decides whether MerkezEkran or SubeEkran
            ' opens.
            If drBirSube("merkezmi") Then
                Dim frmMerkezEkran As New MerkezEkran
                frmMerkezEkran.MerkezBelirle(id, drBirSube("Adi"), False)
                frmMerkezEkran.Show()
            Else
                Dim frmSubeEkran As New SubeEkran
                frmSubeEkran.SubeSec(id, drBirSube("Adi"), False)
                frmSubeEkran.Show()
            End If
        End If

    End Sub

    Private Sub btnYenile_Click(sender As Object, e As EventArgs) Handles btnYenile.Click
        dgvKargoRotaIslemleri_Guncelle()
    End Sub
End Class
