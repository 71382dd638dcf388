Imports System.Data
Imports System.Data.SqlClient

Module Fonksiyonlar
    ' Burasi belirli saglama sirket disinda lokal testler icin:
    Dim connetionString = System.Configuration.ConfigurationManager.ConnectionStrings("dotnetKargo").ConnectionString
    ' Each query opens its own connection and closes it when done: the page serves requests on
    ' several threads at once, and one shared connection can't run two commands together.

    Public Function Sorgula(ByVal sql As String) As DataTable
        Dim da As New SqlDataAdapter
        Dim ds As New DataSet
        Dim cmds As SqlCommand
        Dim dt As DataTable

        Using connection As New SqlConnection(connetionString)
            connection.Open()
            cmds = New SqlCommand(sql, connection)

            da.SelectCommand = cmds
            ' A statement that returns no result set, such as an insert, leaves ds without tables, so
            ' the result below is Nothing.
            da.Fill(ds)

            da.Dispose()
            cmds.Dispose()
        End Using

        If ds.Tables.Count > 0 Then
            dt = ds.Tables(0)
        Else
            dt = Nothing
        End If

        Return dt
    End Function

    Public Function Sorgula(ByVal sql As String, ByVal ParamArray parametreler() As SqlParameter) As DataTable
        Dim da As New SqlDataAdapter
        Dim ds As New DataSet
        Dim cmds As SqlCommand

        Using connection As New SqlConnection(connetionString)
            connection.Open()
            cmds = New SqlCommand(sql, connection)
            ' The caller's parameters stay attached to this command after Dispose, so each
            ' SqlParameter object can serve only one call.
            cmds.Parameters.AddRange(parametreler)

            da.SelectCommand = cmds
            da.Fill(ds)

            da.Dispose()
            cmds.Dispose()
        End Using

        If ds.Tables.Count > 0 Then
            Return ds.Tables(0)
        End If
        Return Nothing
    End Function

    Public Function temizle(ByVal str As String) As String
        ' Each single quote becomes two, so O'Neil becomes O''Neil.
        str = str.Replace("'", "''")
        Return str
    End Function

    ''' <summary>
    ''' Returns the chain of ustMerkez values up to and including 0, which marks the top. For
    ''' example, 7 with parent 3, and 3 with parent 0, gives [7, 3, 0]. An ID with no row throws at
    ''' Rows(0).
    ''' </summary>
    Public Function UstIDleriBul(ByVal baslangicID As Integer, Optional ByVal kendisiDahilMi As Boolean = True) As List(Of Integer)
        Dim UstIDdizisi As New List(Of Integer)
        Dim dt As DataTable
        Dim unsurID As Object

        If kendisiDahilMi Then
            UstIDdizisi.Add(baslangicID)
        End If

        dt = Sorgula("select * from merkezlersubeler where ID=" & baslangicID)
        ' The first parent is read before the loop, so a top-level start still yields [start, 0].
        unsurID = dt.Rows(0).Item("ustMerkez")
        UstIDdizisi.Add(Val(unsurID))

        Do While unsurID <> 0

            dt = Sorgula("select * from merkezlersubeler where ID=" & unsurID)
            unsurID = dt.Rows(0).Item("ustMerkez")
            UstIDdizisi.Add(Val(unsurID))

        Loop

        Return UstIDdizisi
    End Function

    ''' <summary>
    ''' The route climbs from A to the common parent, then descends to B. With a=[5,1,0] and
    ''' b=[7,3,0], the common parent is 0 and the route is [5,1,0,3,7].
    ''' </summary>
    Public Function RotaHesapla(ByVal subeA As Integer, ByVal subeB As Integer) As List(Of Integer)
        ' Bu fonksiyon geriye gidilecek subelerin ID listesini dondurmektedir.
        Dim ortakParent As Integer
        Dim rota As New List(Of Integer)
        Dim a As List(Of Integer)
        Dim dt As DataTable
        Dim b As List(Of Integer)
        Dim gidilecekID As Integer

        ' Rotanin genel calisma mantigi 
        ' 0
        ' 1-2-3-4
        ' 5-6-7-8
        ' Mantiginda Gidilmek istenen yere A dan gidilir orada birlesilip
        ' Yukari gidilip ikisinin ortak cope gidilir , ortak cop bulunur varsa 

        ' Ortak bir parent varmidir ?
        ortakParent = OrtakParentBul(subeA, subeB)
        ' Ortak Parent yoksa haliyle A B ye giden rotaya ulasilmalidir.
        ' Giden rota B sube parentlarinin id lerinin ters cevrilmis halidir.
        a = UstIDleriBul(subeA, True)
        b = UstIDleriBul(subeB, True)


        rota.Add(subeA)
        ' a(1) is always A's direct parent, because a was built with the start included. When A
        ' is the common parent, as from a centre to its own branch or from A to A, there is no climb.
        gidilecekID = a(1)
        Do While (subeA <> ortakParent)
            If gidilecekID <> ortakParent Then
                rota.Add(gidilecekID)
                dt = Sorgula("select * from merkezlersubeler where ID = " & gidilecekID)
                gidilecekID = dt.Rows(0).Item("ustMerkez")

            Else

                rota.Add(gidilecekID)
                Exit Do
            End If

        Loop
        ' Keeps B's side below the common parent, ordered from B upward. The common parent itself
        ' is excluded because the climb already added it.
        Dim tempList As New List(Of Integer)
        For Each item In b
            If item <> ortakParent Then
                tempList.Add(item)

            Else
                Exit For
            End If
        Next

        ' Reversed so the route descends and ends with B.
        For i = tempList.Count - 1 To 0 Step -1
            gidilecekID = tempList(i)
            rota.Add(gidilecekID)
        Next

        Return rota
    End Function

    Public Function OrtakParentBul(ByVal subeA As Integer, ByVal subeB As Integer) As Integer
        Dim listeA As List(Of Integer)
        Dim listeB As List(Of Integer)

        listeA = UstIDleriBul(subeA, True)
        listeB = UstIDleriBul(subeB, True)

        ' Burada A dan b ye gidilcek bir rota bulunmaktadir.
        For Each item In listeA
            ' The first match in A's order is the shared ancestor nearest A. Every chain ends in
            ' 0, so two unrelated branches meet at 0.
            If listeB.Contains(item) Then
                Return item
            End If
        Next

        ' Eger bulunamazsa 0 durmaktadir bunu da unutma!
        Return 0
    End Function

    Public Function SubeAdiGetir(ByVal subeID As Integer) As String
        Dim dt As DataTable
        Dim subeAdi As String

        ' 0 is the top marker in ustMerkez and has no row, so a fixed label is returned without a
        ' query.
        If subeID = 0 Then
            Return "Bölge Merkezleri Arası"
        End If

        dt = Sorgula("select * from merkezlersubeler where ID = " & subeID)

        subeAdi = dt.Rows(0).Item("Adi")
        Return subeAdi
    End Function

    ' Formlar icin fonksiyonlar:
    Public Sub MusteriEkle(ByVal tc As String, ByVal ad As String, _
                               ByVal soyad As String, ByVal telefon As String, _
                               ByVal adres As String)
        Dim sorgu = "insert into musteriler (tc, ad, soyad, telefon, adres) values (" _
            & "@tc, " _
            & "@ad, " _
            & "@soyad, " _
            & "@telefon, " _
            & "@adres)"

        Sorgula(sorgu, New SqlParameter("@tc", tc), _
                New SqlParameter("@ad", ad), _
                New SqlParameter("@soyad", soyad), _
                New SqlParameter("@telefon", telefon), _
                New SqlParameter("@adres", adres))
    End Sub
End Module
