''' <summary>
''' Form for assigning vehicles to branches and taking them back. VerileriGuncelle reloads the
''' branch, vehicle-count and vehicle tables through Sorgula, then rebinds the branch list and the
''' list of vehicles with no branch. Selecting a branch filters the cached vehicle table into that
''' branch's vehicle list. Both buttons run an update through Sorgula and then call
''' VerileriGuncelle, so the lists match the database after each change.
''' </summary>
Public Class SubelerdekiAraclar
    Dim dtSubeler As DataTable
    Dim dtAraclar As DataTable
    Dim dtAraclarSay As DataTable
    Dim dtMusaitAraclar As DataTable
    Private Sub SubelerdekiAraclar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VerileriGuncelle()
    End Sub
    Sub VerileriGuncelle()
        dtSubeler = Sorgula("select * from subeler")
        ' The left join with COUNT(araclar.sube) keeps branches that have no vehicles, with a
        ' count of 0.
        dtAraclarSay = Sorgula("select subeler.subeID, subeler.subeAdi, COUNT(araclar.sube) as say from subeler  left join araclar on (subeler.subeID = araclar.sube) " & _
            " group by subeler.subeID, subeler.subeAdi")
        dtAraclar = Sorgula("select * from araclar")
        dtMusaitAraclar = Sorgula("select * from araclar where sube is null")
        lbMusaitAraclar.DataSource = dtMusaitAraclar
        lbMusaitAraclar.ValueMember = "aracID"
        lbMusaitAraclar.DisplayMember = "aracAdi"

        Try
            ' The computed label joins the trimmed name and the count, e.g. "Depo  " with 2 gives
            ' "Depo (2)". Each reload builds a fresh table, so adding the column again does not
            ' collide.
            dtAraclarSay.Columns.Add("tamAd", GetType(String), "trim([subeAdi]) + ' (' + [say] + ')'")
            lbSubeler.DisplayMember = "tamad"
            lbSubeler.ValueMember = "subeID"
            lbSubeler.DataSource = dtAraclarSay
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub lbSubeler_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbSubeler.SelectedIndexChanged

        ' The IsDBNull test comes first because unassigned vehicles have a null sube. AndAlso
        ' skips the comparison for them.
        Dim subedekiAraclar = From arac In dtAraclar.AsEnumerable Where Not IsDBNull(arac.Item("sube")) AndAlso arac.Item("sube") = lbSubeler.SelectedValue Select arac
        Dim veri As Object
        ' CopyToDataTable throws on an empty sequence, so an empty branch takes the other branch
        ' instead.
        If subedekiAraclar.Count > 0 Then
            veri = subedekiAraclar.CopyToDataTable
            lbSubedekiAraclar.Visible = True
            lbAracYok.Visible = False
            btnSubedenAracCek.Visible = True
        Else
            lbSubedekiAraclar.DataSource = Nothing
            lbSubedekiAraclar.Items.Clear()
            lbSubedekiAraclar.Visible = False
            lbAracYok.Visible = True
            btnSubedenAracCek.Visible = False
            Exit Sub
        End If
        lbSubedekiAraclar.DataSource = veri
        lbSubedekiAraclar.DisplayMember = "aracAdi"
        lbSubedekiAraclar.ValueMember = "aracID"
    End Sub

    Private Sub btnSubedenAracCek_Click(sender As Object, e As EventArgs) Handles btnSubedenAracCek.Click
        Dim secilenArac As Object = lbSubedekiAraclar.SelectedValue
        Sorgula("update araclar set sube = NULL where aracID = " & secilenArac)
        VerileriGuncelle()
    End Sub

    Private Sub btnAraciSubeyeEkle_Click(sender As Object, e As EventArgs) Handles btnAraciSubeyeEkle.Click
        Dim seciliArac As Object = lbMusaitAraclar.SelectedValue
        Dim seciliSube As Object = lbSubeler.SelectedValue
        If seciliArac Is Nothing Or seciliSube Is Nothing Then Exit Sub
        Sorgula("update araclar set sube = " & seciliSube & " where aracID = " & seciliArac)
        VerileriGuncelle()
    End Sub
End Class
