Imports System.Data.SqlClient
Imports Istemci = dotnetKargoClient.Fonksiyonlar
Imports Web = KargomNeredeWeb.Fonksiyonlar

''' <summary>The shared functions of both parts, each checked against the same data.</summary>
Public Class FonksiyonlarTestleri

    ''' <summary>
    ''' Sorgula in both parts gives a DataTable for a select and Nothing for a statement that
    ''' changes a table, and lets a failing statement's SqlException through; the web version also
    ''' takes SqlParameters.
    ''' </summary>
    <Fact>
    Public Sub SorgulaSecimdeTabloDegisiklikteNothingHatadaSqlExceptionVerir()
        Dim d As New Dunya
        ' d.Ad reads the same name, so this checks that Rows(0)(0) is the first selected column of
        ' the first row.
        Assert.Equal(d.Ad(d.B1), Istemci.Sorgula("select Adi from merkezlersubeler where ID = " & d.B1).Rows(0)(0))
        Assert.Null(Istemci.Sorgula("update merkezlersubeler set kademe = kademe where ID = " & d.B1))
        Assert.Throws(Of SqlException)(Sub() Istemci.Sorgula("select * from olmayan"))
        Assert.Equal(d.Ad(d.B3), Web.Sorgula("select Adi from merkezlersubeler where ID = @id", New SqlParameter("@id", CStr(d.B3))).Rows(0)(0))
        ' A parameter that matches no row gives an empty table, not Nothing, so callers can look
        ' at Rows.
        Assert.Empty(Web.Sorgula("select Adi from merkezlersubeler where ID = @id", New SqlParameter("@id", "0")).Rows)
        Assert.Null(Web.Sorgula("update merkezlersubeler set kademe = kademe where ID = " & d.B1))
        Assert.Throws(Of SqlException)(Sub() Web.Sorgula("select * from olmayan"))
        ' The page serves requests on several threads at once.
        Dim ad = d.Ad(d.B3)
        ' Forty queries run at once through the web part's Sorgula, and each one must get B3's own
        ' name back.
        Threading.Tasks.Parallel.For(0, 40, Sub(i) Assert.Equal(ad, Web.Sorgula("select Adi from merkezlersubeler where ID = " & d.B3).Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' The tree here is B1 under S1 under R1, B2 directly under R1, and B3 under R2. The two
    ''' regions meet only at 0, which stands for the step between region centres.
    ''' </summary>
    <Fact>
    Public Sub RotaOrtakUstMerkezdenYadaBolgelerArasi0danGecer()
        Dim d As New Dunya
        ' These delegate arrays let one loop run the same checks on the client's functions (i = 0)
        ' and the web's functions (i = 1).
        Dim ustler As Func(Of Integer, Boolean, List(Of Integer))() = {AddressOf Istemci.UstIDleriBul, AddressOf Web.UstIDleriBul}
        Dim ortaklar As Func(Of Integer, Integer, Integer)() = {AddressOf Istemci.OrtakParentBul, AddressOf Web.OrtakParentBul}
        Dim rotalar As Func(Of Integer, Integer, List(Of Integer))() = {AddressOf Istemci.RotaHesapla, AddressOf Web.RotaHesapla}
        For i = 0 To 1
            ' UstIDleriBul climbs parents up to and including 0. True puts the starting ID first
            ' and False leaves it out.
            Assert.Equal({d.B1, d.S1, d.R1, 0}, ustler(i)(d.B1, True))
            Assert.Equal({d.S1, d.R1, 0}, ustler(i)(d.B1, False))
            Assert.Equal(d.R1, ortaklar(i)(d.B1, d.B2))
            Assert.Equal(0, ortaklar(i)(d.B1, d.B3))
            ' Within one region the route climbs from B1 to the shared parent R1 and then steps
            ' down to B2, with R1 listed once.
            Assert.Equal({d.B1, d.S1, d.R1, d.B2}, rotalar(i)(d.B1, d.B2))
            ' Across regions the route climbs from B3 through R2 to 0, then goes down R1, S1, B1,
            ' which is B1's upward chain reversed.
            Assert.Equal({d.B3, d.R2, 0, d.R1, d.S1, d.B1}, rotalar(i)(d.B3, d.B1))
            ' When the start is an ancestor of the target, the route only goes down.
            Assert.Equal({d.R1, d.S1, d.B1}, rotalar(i)(d.R1, d.B1))
            ' The same source and target give a one-element route.
            Assert.Equal({d.B2}, rotalar(i)(d.B2, d.B2))
        Next
    End Sub

    ''' <summary>
    ''' ID 0 has no row, so SubeAdiGetir returns a fixed label for it.
    ''' </summary>
    <Fact>
    Public Sub SubeAdi0IcinSabitDigerleriIcinKaydindandir()
        Dim d As New Dunya
        Assert.Equal("Bölge Merkezleri Arası", Istemci.SubeAdiGetir(0))
        Assert.Equal("Bölge Merkezleri Arası", Web.SubeAdiGetir(0))
        Assert.Equal(d.Ad(d.B2), Istemci.SubeAdiGetir(d.B2))
        Assert.Equal(d.Ad(d.B2), Web.SubeAdiGetir(d.B2))
    End Sub

    <Fact>
    Public Sub MusteriEklenirAyniTcIkinciKezEklenmez()
        ' "9" followed by up to nine clock digits gives each run its own TC.
        Dim tc = "9" & (DateTime.Now.Ticks Mod 1000000000)
        ' The apostrophe in the name must be stored as it was given.
        Istemci.MusteriEkle(tc, "O'Neil", "Ak", "1", "İzmir")
        ' Appending "1" gives a different TC, so the web insert does not collide with the
        ' client's.
        Web.MusteriEkle(tc & "1", "Ece", "Su", "2", "Muğla")
        Assert.Equal("O'Neil", Istemci.Sorgula("select ad from musteriler where tc = '" & tc & "'").Rows(0)(0))
        Assert.Equal("Muğla", Istemci.Sorgula("select adres from musteriler where tc = '" & tc & "1'").Rows(0)(0))
        ' A second customer with the same TC must reach the caller as a SqlException.
        Assert.Throws(Of SqlException)(Sub() Istemci.MusteriEkle(tc, "A", "B", "C", "D"))
    End Sub
End Class
