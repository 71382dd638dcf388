''' <summary>
''' Keeps a tree of centres and branches stored in the merkezlersubeler table: top-level centres
''' (kademe 0), sub-centres one kademe below their parent, and branches with merkezmi 'false'. The
''' add handlers validate the form fields, insert through Sorgula and then rebuild the affected
''' trees from fresh queries. dsMerkezler and dsSubeler are refreshed by those rebuilds, so they
''' match the trees before a later handler looks up a selected node's kademe. Each tree node's key
''' is its row ID, which is how a selection becomes a parent or delete ID. The distance tab builds
''' one label and textbox row per top-level centre, and adding a new top-level centre stores its
''' distance to each of them.
''' </summary>
Public Class Admin

    ''' <summary>
    ''' Centre rows (merkezmi 'true') with ID as primary key; Rows.Find on it gives the selected
    ''' centre's kademe.
    ''' </summary>
    Private dsMerkezler As DataTable
    ''' <summary>
    ''' Branch rows (merkezmi 'false') keyed by ID, reloaded with each tvSubeler rebuild.
    ''' </summary>
    Private dsSubeler As DataTable
    Private dtAraclar As DataTable
    Private subeA As Integer

    Private subeB As Integer

    Dim subeBUstIDler As List(Of Integer)
    Dim subeAUstIDler As List(Of Integer)

    ''' <summary>
    ''' Inserts a top-level centre (ustMerkez 0, kademe 0), then one distance row per existing
    ''' top-level centre, taken from the textboxes built in TabControl1_SelectedIndexChanged.
    ''' </summary>
    Private Sub btnAnaMerkezEkle_Click(sender As System.Object, e As System.EventArgs) Handles btnAnaMerkezEkle.Click
        'merkez adı atılmalı.
        'kademesi atılıyor sonrasında.


        For Each fp As FlowLayoutPanel In flpMerkezler.Controls

            Dim tb As Control
            ' Each row panel holds the label at index 0 and the textbox at index 1, in the order
            ' they were added.
            tb = fp.Controls(1)

            ' Every distance is checked before any insert, so one blank or non-numeric box stops
            ' the whole add.
            If Not IsNumeric(tb.Text) Then
                MsgBox("Ana Merkez Alanlarına Olan Uzaklığı Girmelisiniz!", MsgBoxStyle.Exclamation)

                Exit Sub

            End If


        Next
        If tbAnaMerkezAdi.Text.Length < 3 Then
            MsgBox("Ana merkez adı 3 karakterden kısa olamaz", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim query As String
        Sorgula("insert into merkezlersubeler (Adi, ustMerkez, kademe, merkezmi) values ('" & temizle(tbAnaMerkezAdi.Text) & "',0,0, 'true')")

        ' The new centre's ID is read back as the largest ID in the table.
        Dim ds As DataTable = Sorgula("select max(ID) as sonid from merkezlersubeler")
        Dim sonId = ds.Rows(0)("sonid")
        query = "insert into merkezbolgemesafeler values "
        For Each fp As FlowLayoutPanel In flpMerkezler.Controls

            Dim tb As Control
            tb = fp.Controls(1)
            ' Textboxes are named 't' plus the centre ID, so dropping the first character leaves
            ' the ID; 't12' gives 12.
            Dim merkezID = tb.Name.Substring(1)
            Dim mesafe = tb.Text

            ' CDbl parses with the current culture and Str always writes a period, so a typed 12,5
            ' under a comma-decimal locale is stored as 12.5; with new ID 7 and centre 3 at 40 the
            ' tuple is "(7, 3, 40), ".
            query &= "(" & sonId & ", " & merkezID & ", " & Str(CDbl(mesafe)) & "), "
        Next
        ' Each tuple ends in ", ", so the last two characters are cut; with no top-level centres
        ' the values list is empty and the insert is skipped.
        If flpMerkezler.Controls.Count > 0 Then
            query = query.Substring(0, query.Length - 2)
            Sorgula(query)
        End If
        TreeViewGuncelleMerkezler(tvMerkezler)
        TreeViewGuncelleSubeler(tvSubeler)
        MsgBox(" Ana Merkez Başarı ile eklendi.", MsgBoxStyle.Information)
        tbAltMerkezAdi.Text = ""
        tbAnaMerkezAdi.Text = ""

    End Sub

    ''' <summary>
    ''' Adds a sub-centre under the node selected in tvMerkezler, one kademe deeper, with its
    ''' distance to that parent and its user name, the password passed through SifreOzeti before
    ''' storage.
    ''' </summary>
    Private Sub btnEkle_Click(sender As System.Object, e As System.EventArgs) Handles btnEkle.Click
        'ustMerkez ve kademeyi belli et.
        Dim secilenID As Integer
        Try
            ' Node names hold the row ID; with nothing selected SelectedNode is Nothing, the
            ' access throws and the catch reports it.
            secilenID = tvMerkezler.SelectedNode.Name
        Catch ex As Exception
            MsgBox("Üst Merkez Seçmediniz", MsgBoxStyle.Exclamation, "Hata")
            Exit Sub
        End Try

        If Not IsNumeric(tbAltMerkezMesafe.Text) Then
            MsgBox("Üst merkezle aranızdaki mesafeyi belirten bir değer girmelisiniz.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If (tbAltMerkezAdi.Text.Length < 1) Then
            MsgBox("Merkez adı boş olamaz", MsgBoxStyle.Exclamation, "Hata")
            Exit Sub
        End If
        If (tbAltMerkezKullaniciAdi.Text.Length < 1) Then
            MsgBox("Kullanıcı adı boş olamaz", MsgBoxStyle.Exclamation, "Hata")
            Exit Sub
        End If
        If (tbAltMerkezSifre.Text.Length < 1) Then
            MsgBox("Şifre boş olamaz", MsgBoxStyle.Exclamation, "Hata")
            Exit Sub
        End If

        ' A parent at kademe 1 gives the new row kademe 2.
        Dim secilenKademe = dsMerkezler.Rows.Find(tvMerkezler.SelectedNode.Name)("kademe")
        Debug.Print("secilenID:  " & secilenID & " secilenKademe: " & secilenKademe)
        Sorgula("insert into merkezlersubeler (Adi, ustMerkez, kademe, ustMerkezMesafe,merkezmi,kullaniciadi,sifre) values ('" & temizle(tbAltMerkezAdi.Text) & "'," & secilenID & "," & (secilenKademe + 1) & ", " & Str(CDbl(tbAltMerkezMesafe.Text)) & ", 'true','" & temizle(tbAltMerkezKullaniciAdi.Text) & "','" & SifreOzeti(tbAltMerkezSifre.Text) & "')")
        MsgBox("ekledim galiba", MsgBoxStyle.Information, "Hata")
        TreeViewGuncelleMerkezler(tvMerkezler)
        TreeViewGuncelleSubeler(tvSubeler)

        ' The rebuild cleared the tree, so the parent is found again by its ID key to expand it
        ' and show the new child.
        Dim secilenNode As TreeNode = tvMerkezler.Nodes.Find(secilenID, True).First
        tvMerkezler.SelectedNode = secilenNode


        tvMerkezler.SelectedNode.Expand()

        tbAltMerkezAdi.Text = ""
        tbAnaMerkezAdi.Text = ""

        tvMerkezler.SelectedNode = Nothing


    End Sub


    Private Sub Merkezler_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        TreeViewGuncelleMerkezler(tvMerkezler)
        TreeViewGuncelleSubeler(tvSubeler)
    End Sub

    ''' <summary>
    ''' Rows come ordered by kademe then ID, so every parent is already in the tree when its
    ''' children arrive; Find searches all levels for the node keyed by ustMerkez. Image 0 marks
    ''' top-level centres, image 1 sub-centres.
    ''' </summary>
    Private Sub TreeViewGuncelleMerkezler(ByRef tv As TreeView) 'merkezler treeview
        dsMerkezler = Sorgula("select * from merkezlersubeler where merkezmi = 'true' order by kademe, ID")
        dsMerkezler.PrimaryKey = {dsMerkezler.Columns.Item("ID")}

        tv.Nodes.Clear()
        Dim nodesToAdd() As TreeNode
        tv.ImageList = imagelist1
        For Each row In dsMerkezler.Rows
            If row("kademe") = 0 Then
                tv.Nodes.Add(row("ID"), row("Adi"), 0, 0)
            Else
                ' If the parent is not in the tree, Find returns an empty array and First throws.
                nodesToAdd = tv.Nodes.Find(row("ustMerkez"), True)
                nodesToAdd.First.Nodes.Add(row("ID"), row("Adi"), 1, 1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds the same centre hierarchy, then hangs branches (image 2) under their ustMerkez node;
    ''' it also reloads dsMerkezler, so tbSubeEkle_Click reads kademe from current data.
    ''' </summary>
    Private Sub TreeViewGuncelleSubeler(ByRef tv As TreeView)  'şubeler treeview
        dsMerkezler = Sorgula("select * from merkezlersubeler where merkezmi = 'true' order by kademe, ID")
        dsMerkezler.PrimaryKey = {dsMerkezler.Columns.Item("ID")}
        dsSubeler = Sorgula("select * from merkezlersubeler where merkezmi = 'false' order by kademe, ID")
        dsSubeler.PrimaryKey = {dsSubeler.Columns.Item("ID")}

        tv.Nodes.Clear()
        Dim nodesToAdd() As TreeNode
        Dim parentNode As TreeNode
        Dim parentID As Integer

        tv.ImageList = imagelist1
        For Each row In dsMerkezler.Rows
            If row("kademe") = 0 Then
                tv.Nodes.Add(row("ID"), row("Adi"), 0, 0)
            Else

                nodesToAdd = tv.Nodes.Find(row("ustMerkez"), True)
                nodesToAdd.First.Nodes.Add(row("ID"), row("Adi"), 1, 1)
            End If
        Next

        ' Branches come after all centres, so any centre can be their parent; a branch whose
        ' parent is missing is reported by message and skipped while the rest still load.
        For Each row In dsSubeler.Rows
            Try
                parentID = row("ustMerkez")
                nodesToAdd = tv.Nodes.Find(parentID, True)
                nodesToAdd.First.Nodes.Add(row("ID"), row("Adi"), 2, 2)


            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        Next

    End Sub

    ''' <summary>
    ''' Adds a branch (merkezmi 'false') under the centre selected in tvSubeler, with distance, user
    ''' name and the SifreOzeti result of the password.
    ''' </summary>
    Private Sub tbSubeEkle_Click(sender As System.Object, e As System.EventArgs) Handles tbSubeEkle.Click
        If (tbSubeAdi.Text.Length < 1) Then
            MsgBox("Şube adı boş olamaz", MsgBoxStyle.Exclamation, "Hata")
            Exit Sub
        End If
        ' The empty case is caught above; this rejects names of one or two characters.
        If (tbSubeAdi.Text.Length < 3) Then
            MsgBox("Şube adı bu kadar kısa olamaz", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If (tbKullaniciAdi.Text.Length < 3) Then
            MsgBox("Kullanıcı  Adı En Az 3 Karakter Olmalıdır!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If (tbSifre.Text.Length < 3) Then
            MsgBox("Şifre En Az 3 Karakter Olmalıdır!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Not (IsNumeric(tbMesafe.Text)) Then
            MsgBox("Mesafe alanına numerik bir değer girmelisiniz", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim secilenID As Integer
        Try
            secilenID = tvSubeler.SelectedNode.Name
        Catch ex As Exception
            MsgBox("Merkez Seçmediniz", MsgBoxStyle.Exclamation, "Hata")
            Exit Sub
        End Try


        ' Image 2 marks branch nodes; refusing them keeps branches childless and keeps a branch
        ' ID, which dsMerkezler lacks, away from the Rows.Find below.
        If tvSubeler.Nodes.Find(secilenID, True).First.ImageIndex = 2 Then
            MsgBox("Şubeler yalnızca merkezlere eklenebilir.", MsgBoxStyle.Exclamation, "Hata")
            Exit Sub
        End If

        Dim secilenKademe = dsMerkezler.Rows.Find(tvSubeler.SelectedNode.Name)("kademe")
        Debug.Print("secilenID:  " & secilenID & " secilenKademe: " & secilenKademe)
        Sorgula("insert into merkezlersubeler (Adi, ustMerkez, kademe,merkezmi,ustMerkezMesafe,kullaniciadi,sifre) values ('" & temizle(tbSubeAdi.Text) & "'," & secilenID & "," & (secilenKademe + 1) & ", 'false', " & Str(CDbl(tbMesafe.Text)) & ",'" & temizle(tbKullaniciAdi.Text) & "','" & SifreOzeti(tbSifre.Text) & "')")
        MsgBox("şubeyi ekledim galiba", MsgBoxStyle.Information, "Hata")
        ' Only tvSubeler is rebuilt, since branches never appear in tvMerkezler.
        TreeViewGuncelleSubeler(tvSubeler)

        Dim secilenNode As TreeNode = tvSubeler.Nodes.Find(secilenID, True).First
        tvSubeler.SelectedNode = secilenNode


        tvSubeler.SelectedNode.Expand()
        tbSubeAdi.Text = ""

        tvSubeler.SelectedNode = Nothing
    End Sub

    Private Sub lbSubelerdekiAraclariGoster_Click(sender As Object, e As EventArgs) Handles lbSubelerdekiAraclariGoster.Click
        SubelerdekiAraclar.Show()
    End Sub

    Private Sub btnSubeSec_Click(sender As System.Object, e As System.EventArgs) Handles btnSubeSec.Click
        ' Each click opens a new SubeEkran window.
        Dim subeForm = New SubeEkran
        subeForm.Show()

    End Sub


    Private Sub btnKargoRotaIslemleri_Click(sender As System.Object, e As System.EventArgs) Handles btnKargoRotaIslemleri.Click
        KargoRotaIslemleri.Show()
    End Sub

    Private Sub tvSubeler_AfterSelect(sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tvSubeler.AfterSelect

    End Sub

    ' Tab changes, not Enter: Mono raises Enter on every focus move inside the page, which
    ' rebuilt the list under the user's selection or typing.
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Top-level rows have ustmerkez 0; one panel per row is rebuilt on every tab change, so
        ' any typed distances are cleared.
        Dim dt As DataTable = Sorgula("select * from merkezlersubeler where ustmerkez = 0")

        flpMerkezler.Controls.Clear()

        For Each row In dt.Rows

            Dim l As New Label
            Dim t As New TextBox
            Dim f As New Font("Times New Roman", 16)
            Dim g As New FlowLayoutPanel


            l.Text = row("Adi")
            l.Font = f
            l.Height = 24
            l.Width = 250
            ' The 'l'/'t' prefix plus ID is what btnAnaMerkezEkle_Click strips to recover the
            ' centre ID.
            l.Name = "l" & row("ID")
            t.Name = "t" & row("ID")

            t.Height = 24
            t.BorderStyle = BorderStyle.FixedSingle

            g.Height = 24
            g.Width = 500
            g.Dock = DockStyle.Top
            g.Controls.Add(l)

            g.Controls.Add(t)


            flpMerkezler.Controls.Add(g)

        Next
    End Sub

    Private Sub Admin_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closing the admin form shows the login form again.
        Login.Show()
    End Sub

    Private Sub btnSil_Click(sender As System.Object, e As System.EventArgs) Handles btnSil.Click
        MerkezSubeSil(tvSubeler)
    End Sub

    ''' <summary>
    ''' Used by both delete buttons: refuses a node that still has children in the given tree, asks
    ''' for confirmation, then deletes and rebuilds both trees. tvMerkezler shows no branches, so a
    ''' centre with only branches passes the child check there.
    ''' </summary>
    Private Sub MerkezSubeSil(tv As TreeView)
        If tv.SelectedNode Is Nothing Then
            MsgBox("Merkez Seçmediniz", MsgBoxStyle.Exclamation, "Hata")
            Exit Sub
        End If
        If tv.SelectedNode.Nodes.Count > 0 Then
            MsgBox("Seçtiğiniz merkez alt şube içerdiğinden dolayı silinemiyor.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If MessageBox.Show(tv.SelectedNode.Text & " adlı şubeyi silmek istediğinizden emin misiniz ? Şubeye ait istatistiksel veriler silinmeyecek.", "Emin misiniz ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim secilenID = tv.SelectedNode.Name
            ' The node name is the row ID, so it serves directly as the delete key.
            Dim query = "delete from merkezlersubeler where ID = " & secilenID
            Sorgula(query)
            TreeViewGuncelleMerkezler(tvMerkezler)
            TreeViewGuncelleSubeler(tvSubeler)
            MsgBox("Seçtiğiniz şube/merkez başarı ile silindi", MsgBoxStyle.Information)
        End If

    End Sub


    Private Sub btnMerkeziSil_Click(sender As System.Object, e As System.EventArgs) Handles btnMerkeziSil.Click
        MerkezSubeSil(tvMerkezler)
    End Sub


    Private Sub btnEkle_Click_1(sender As System.Object, e As System.EventArgs)
        'merkez eklemek için.
        Dim secilenID As Integer
        Try
            secilenID = tvMerkezler.SelectedNode.Name
        Catch ex As Exception
            MsgBox("Üst Merkez Seçmediniz", MsgBoxStyle.Exclamation, "Hata")
            Exit Sub
        End Try
        If (tbAltMerkezAdi.Text.Length < 1) Then
            MsgBox("Merkez adı boş olamaz", MsgBoxStyle.Exclamation, "Hata")
            Exit Sub
        End If
        Dim secilenKademe = dsMerkezler.Rows.Find(tvMerkezler.SelectedNode.Name)("kademe")
        Debug.Print("secilenID:  " & secilenID & " secilenKademe: " & secilenKademe)
        Sorgula("insert into merkezlersubeler (Adi, ustMerkez, kademe, merkezmi) values ('" & temizle(tbAltMerkezAdi.Text) & "'," & secilenID & "," & (secilenKademe + 1) & ", 'true')")
        MsgBox("ekledim galiba", MsgBoxStyle.Information, "Hata")
        TreeViewGuncelleMerkezler(tvMerkezler)
        TreeViewGuncelleSubeler(tvSubeler)
        Dim secilenNode As TreeNode = tvMerkezler.Nodes.Find(secilenID, True).First
        tvMerkezler.SelectedNode = secilenNode

        tvMerkezler.SelectedNode.Expand()
        tbAltMerkezAdi.Text = ""
        tbAnaMerkezAdi.Text = ""

        tvMerkezler.SelectedNode = Nothing

    End Sub

    ''' <summary>
    ''' Entering this tab opens a new Musterilistesi window and at once switches to TabPage3, so the
    ''' tab acts only as a launcher.
    ''' </summary>
    Private Sub TabPage6_Enter(sender As Object, e As EventArgs) Handles TabPage6.Enter
        Dim musterilistesi = New Musterilistesi
        musterilistesi.Show()
        TabControl1.SelectedTab = TabPage3
        musterilistesi.Focus()


    End Sub
End Class
