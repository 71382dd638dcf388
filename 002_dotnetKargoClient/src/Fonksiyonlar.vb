' Database helpers and route logic for a branch hierarchy stored in merkezlersubeler, where each
' row points to its parent through ustMerkez and 0 marks the top. One module-level SqlConnection
' is shared by every helper; Sorgula and MusteriEkle open it on first use and leave it open for
' later calls. UstIDleriBul climbs that parent chain, OrtakParentBul compares two chains to find
' where they meet, and RotaHesapla joins the two climbs into a route. SifreOzeti and SifreDogrula
' create and check salted password digests.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Module Fonksiyonlar
    Dim connetionString As Object = My.Settings.dotnetKargoConnectionString
    ''' <summary>
    ''' Created once when the module loads from the settings connection string, then reused by every
    ''' query and insert.
    ''' </summary>
    Dim connection As Object = New SqlConnection(connetionString)

    Public Function Sorgula(ByVal sql As String) As DataTable
        Dim Adaptor As New SqlDataAdapter
        Dim Command As SqlCommand
        Dim dSet As New DataSet
        ' Opens only when needed, so repeated calls share the same open connection.
        If Not connection.State = ConnectionState.Open Then
            connection.Open()
        Else

        End If

        Command = New SqlCommand(sql, connection)
        Adaptor.SelectCommand = Command
        Adaptor.Fill(dSet)
        Adaptor.Dispose()
        Command.Dispose()

        ' A statement that returns no rows set, such as a plain UPDATE, leaves no table, so the
        ' caller gets Nothing.
        If dSet.Tables.Count > 0 Then
            Return dSet.Tables.Item(0)
        Else
            Return Nothing
        End If
    End Function
    Public Function temizle(ByVal str As String) As String
        ' Doubling each single quote lets the value sit inside a quoted SQL literal without ending
        ' it early.
        str = str.Replace("'", "''")
        Return str
    End Function
    ' her merkez ve şube üst id leri bulup list olarak döndürür.
    Public Function UstIDleriBul(ByVal baslangicID As Integer, Optional ByVal kendisiDahilMi As Boolean = True) As List(Of Integer)
        Dim sonuc As New List(Of Integer)
        If kendisiDahilMi Then
            sonuc.Add(baslangicID)
        End If
        Dim veriTablosu As DataTable
        Dim ustID
        veriTablosu = Sorgula("select * from merkezlersubeler where ID=" & baslangicID)
        ' Rows.Item(0) throws if no row has this ID.
        ustID = veriTablosu.Rows.Item(0).Item("ustMerkez")
        sonuc.Add(Val(ustID))

        ' The parent value is added before the test, so the list always ends with 0; branch 7
        ' under centre 3 under the top gives [7, 3, 0].
        Do While ustID <> 0
            veriTablosu = Sorgula("select * from merkezlersubeler where ID=" & ustID)
            ustID = veriTablosu.Rows.Item(0).Item("ustMerkez")
            sonuc.Add(Val(ustID))
        Loop
        Return sonuc
    End Function
    Public Function RotaHesapla(ByVal subeA As Integer, ByVal subeB As Integer) As List(Of Integer)
        Dim sonuc As New List(Of Integer)
        Dim ustMerkez As Integer = OrtakParentBul(subeA, subeB)
        Dim subeAparentlar As List(Of Integer) = UstIDleriBul(subeA)
        Dim SubeBparentlar As List(Of Integer) = UstIDleriBul(subeB)

        sonuc.Add(subeA)
        ' Index 1 is A's direct parent, because UstIDleriBul lists A itself first. When A is the
        ' common parent, as from a centre to its own branch or from A to A, there is no climb.
        Dim sonID As Integer = subeAparentlar(1)


        ' subeA does not change inside the loop, so it ends only through Exit While once the
        ' common parent has been added.
        While subeA <> ustMerkez
            If sonID <> ustMerkez Then
                sonuc.Add(sonID)
                Dim veriTablosu As DataTable = Sorgula("select * from merkezlersubeler where ID = " & sonID)

                ' Each next step is read again from the table rather than taken from
                ' subeAparentlar.
                sonID = veriTablosu.Rows(0).Item("ustMerkez")
            Else
                sonuc.Add(sonID)
                Exit While
            End If
        End While

        ' şube b ğnın tepeleri set edilmiş.
        Dim otherside As New List(Of Integer)

        ' B's chain runs upward from B, so it is collected only until the common parent, which is
        ' left out because A's side already added it.
        For Each id In SubeBparentlar
            If id <> ustMerkez Then
                otherside.add(id)
            Else
                Exit For
            End If
        Next
        ' Reversed so the route runs downward and ends at B; A=7 and B=9 under centre 3 give [7,
        ' 3] plus [9], so [7, 3, 9].
        For i = otherside.Count - 1 To 0 Step -1
            sonID = otherside(i)
            sonuc.Add(sonID)

        Next
        Return sonuc
    End Function
    Public Function OrtakParentBul(ByVal subeA As Integer, ByVal subeB As Integer) As Integer
        Dim parentlerA As List(Of Integer) = UstIDleriBul(subeA, True)
        Dim parentlerB As List(Of Integer) = UstIDleriBul(subeB, True)
        ' A's list runs upward, so the first ID also found in B's list is their nearest shared
        ' parent.
        For Each id In parentlerA
            If parentlerB.Contains(id) Then
                Return id
            End If
        Next
        Return 0
    End Function
    Public Function SubeAdiGetir(ByVal subeID As Integer) As String
        ' ID 0 is the top of the hierarchy and has no row, so a fixed label is returned.
        If subeID <> 0 Then
            Dim veriTablosu As DataTable = Sorgula("select * from merkezlersubeler where ID = " & subeID)
            Return veriTablosu.Rows(0).Item("Adi")
        Else
            Return "Bölge Merkezleri Arası"
        End If
    End Function

    ''' <summary>
    ''' A password as it is stored: a random salt and its PBKDF2 digest, in Base64 as "salt:digest".
    ''' </summary>
    Public Function SifreOzeti(ByVal sifre As String, Optional ByVal tuz As Byte() = Nothing) As String
        ' A new 12-byte salt is drawn only when none is passed; passing a stored salt reproduces
        ' the stored string.
        If tuz Is Nothing Then
            tuz = New Byte(11) {}
            Security.Cryptography.RandomNumberGenerator.Create().GetBytes(tuz)
        End If
        Using ozet As New Security.Cryptography.Rfc2898DeriveBytes(sifre, tuz, 10000)
            ' 12 salt bytes give 16 Base64 characters and the 20-byte digest gives 28, which
            ' SifreDogrula checks.
            Return Convert.ToBase64String(tuz) & ":" & Convert.ToBase64String(ozet.GetBytes(20))
        End Using
    End Function

    ''' <summary>Whether a password matches what SifreOzeti stored for it.</summary>
    Public Function SifreDogrula(ByVal sifre As String, ByVal kayitli As Object) As Boolean
        If IsDBNull(kayitli) Then Return False
        ' Trailing spaces in the stored value are ignored before splitting.
        Dim kayit As String = CStr(kayitli).TrimEnd()
        Dim parcalar = kayit.Split(":"c)
        ' A password saved before digests were stored is compared as it stands.
        If parcalar.Length <> 2 OrElse parcalar(0).Length <> 16 OrElse parcalar(1).Length <> 28 Then Return sifre = kayit
        ' The stored salt is decoded and reused, so a matching password yields exactly the stored
        ' string.
        Return SifreOzeti(sifre, Convert.FromBase64String(parcalar(0))) = kayit
    End Function

    Public Sub MusteriEkle(ByVal tc As String, ByVal ad As String, ByVal soyad As String, ByVal telefon As String, ByVal adres As String)
        Dim sql As String
        ' Values travel as parameters, so temizle is not needed here.
        sql = "insert into musteriler (tc, ad, soyad, telefon, adres) values (@tc, @ad, @soyad, @telefon, @adres)"
        If Not connection.State = ConnectionState.Open Then
            connection.Open()
        End If
        Using Command As New SqlCommand(sql, connection)
            Command.Parameters.AddWithValue("@tc", tc)
            Command.Parameters.AddWithValue("@ad", ad)
            Command.Parameters.AddWithValue("@soyad", soyad)
            Command.Parameters.AddWithValue("@telefon", telefon)
            Command.Parameters.AddWithValue("@adres", adres)
            Command.ExecuteNonQuery()
        End Using
    End Sub


End Module
