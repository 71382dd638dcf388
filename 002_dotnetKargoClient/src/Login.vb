''' <summary>
''' Logs a user in and opens the screen that fits them. gir first compares the typed credentials
''' with the admin pair in My.Settings; otherwise it loads rows matching the user name, keeps only
''' those whose password passes SifreDogrula, and opens MerkezEkran or SubeEkran from the first
''' row's merkezmi value. The button click and Enter in either text box both call gir, and the boxes
''' use placeholder text that click handlers clear and a successful login restores.
''' </summary>
Public Class Login
    Public Sub gir()
        Dim kullanicilar As DataTable
        If tbKullaniciAdi.Text = My.Settings.AdminKullaniciAdi And tbSifre.Text = My.Settings.AdminSifre Then
            Me.Hide()
            ' Restoring the placeholders only works because the click handlers compare against
            ' these exact strings.
            tbKullaniciAdi.Text = "Kullanıcı Adı"
            tbSifre.Text = "Şifre"

            Admin.Show()

        Else
            kullanicilar = Sorgula("select * from merkezlersubeler where kullaniciadi = '" & temizle(tbKullaniciAdi.Text) & "'")
            ' Passwords are stored as digests (SifreOzeti), so they are checked here, not in SQL.
            For Each satir In kullanicilar.Select()
                If Not SifreDogrula(tbSifre.Text, satir("sifre")) Then kullanicilar.Rows.Remove(satir)
            Next

            If kullanicilar.Rows.Count < 1 Then

                MsgBox("Kullanıcı Adı veya Şifre Hatalı!", vbExclamation)
                Return
            End If

            tbKullaniciAdi.Text = "Kullanıcı Adı"
            tbSifre.Text = "Şifre"
            Me.Hide()
            ' If several rows survive, only the first one decides the screen and the ID and name
            ' passed to it.
            Dim mymerkezmi = kullanicilar.Rows(0).Item("merkezmi")
            Dim myid = kullanicilar.Rows(0).Item("ID")
            Dim myadi = kullanicilar.Rows(0).Item("Adi")

            If mymerkezmi Then
                Dim f = New MerkezEkran
                f.MerkezBelirle(myid, myadi, True)
                f.Show()
            Else
                Dim f = New SubeEkran
                f.SubeSec(myid, myadi, True)
                f.Show()
            End If
        End If


    End Sub
    Private Sub btnGiris_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGiris.Click
        gir()
    End Sub

    Private Sub tbKullaniciAdi_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbKullaniciAdi.MouseClick
        If tbKullaniciAdi.Text = "Kullanıcı Adı" Then
            tbKullaniciAdi.Text = ""
        End If
    End Sub

    Private Sub tbSifre_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbSifre.MouseClick
        If tbSifre.Text = "Şifre" Then
            tbSifre.Text = ""
        End If
    End Sub

    Private Sub Login_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Centres the form, e.g. a 1920-pixel screen and 400-pixel form give X = 960 - 200 = 760.
        Me.Location = New Point(((Screen.PrimaryScreen.Bounds.Width) / 2 - Me.Width / 2), ((Screen.PrimaryScreen.Bounds.Height) / 2 - Me.Height / 2)) 'Formun orta nokta

    End Sub

    ''' <summary>
    ''' This one handler serves both text boxes, so Enter in either field submits.
    ''' </summary>
    Private Sub tbSifre_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles tbSifre.KeyPress, tbKullaniciAdi.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            gir()
        End If
    End Sub
End Class
