' Handles the tracking search: when the typed tracking number is numeric, it runs two
' parameterized queries through Sorgula and binds the results, shipment details to dvDetay and the
' route history to gvDokum.
Imports System.Data.SqlClient

Public Class _Default
    Inherits System.Web.UI.Page

    Protected Sub btnAra_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAra.Click
        ' Non-numeric input skips both queries. Both queries then get the same text as @kargoID.
        If IsNumeric(tbTakipNo.Text) Then
            ' Detay Sorgusu
            Dim dt As DataTable = Sorgula("select gonderenTC, urunTuru, faturaTuru, alinmatarihi, teslimtarihi, " _
                                          & "gonderen.Adi as gonderensube," _
                                          & "alici.Adi as alicisube " _
                                  & "from kargolar  " _
                                  & "left join merkezlersubeler as alici on (kargolar.aliciSube = alici.ID)  " _
                                  & "left join merkezlersubeler as gonderen on (kargolar.gonderenSube = gonderen.ID)  " _
                                  & "where kargoID = @kargoID", New SqlParameter("@kargoID", tbTakipNo.Text))

            ' An unknown tracking number gives an empty table here, not Nothing.
            dvDetay.DataSource = dt
            dvDetay.DataBind()

            ' Takip sorgusu
            Dim dt2 As DataTable = Sorgula("select islemID, tarih,gonderen.Adi as gonderensube, " _
                                  & " alici.Adi as alicisube, islem " _
                                  & "from kargorotaislemleri " _
                                  & "left join merkezlersubeler as alici on (kargorotaislemleri.hedefsubeID = alici.ID)" _
                                  & "left join merkezlersubeler as gonderen on (kargorotaislemleri.kaynaksubeID = gonderen.ID)" _
                                  & "where kargoID = @kargoID", New SqlParameter("@kargoID", tbTakipNo.Text))

            ' The left joins keep operations whose source or target branch has no match, with
            ' empty names.
            gvDokum.DataSource = dt2
            gvDokum.DataBind()

        End If
    End Sub


End Class
