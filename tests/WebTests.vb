Imports System.Net
Imports dotnetKargoClient
Imports System.Text.RegularExpressions

''' <summary>The tracking page as its host serves it on 127.0.0.1:8080.</summary>
Public Class TakipSayfasiTestleri
    ''' <summary>
    ''' The page must already be served at this address; nothing here starts it.
    ''' </summary>
    Private Const Adres As String = "http://127.0.0.1:8080/Default.aspx"

    ''' <summary>
    ''' This helper searches as a browser postback does: it reads the page, copies its hidden fields
    ''' whose names begin with two underscores, adds the box value and the button name, and posts
    ''' them. The reply is HTML-decoded so Turkish text compares as typed.
    ''' </summary>
    Private Function Ara(ByVal takipNo As String) As String
        Using web As New WebClient With {.Encoding = Text.Encoding.UTF8}
            Dim sayfa = web.DownloadString(Adres)
            Dim form As New Specialized.NameValueCollection From {{"tbTakipNo", takipNo}, {"btnAra", "Ara"}}
            ' The pattern expects the name, id and value attributes in that order.
            For Each m As Match In Regex.Matches(sayfa, "name=""(__\w+)"" id=""\w+"" value=""([^""]*)""")
                form.Add(m.Groups(1).Value, m.Groups(2).Value)
            Next
            Return WebUtility.HtmlDecode(Text.Encoding.UTF8.GetString(web.UploadValues(Adres, form)))
        End Using
    End Function

    <Fact>
    Public Sub TakipNumarasiKargoyuVeRotaIslemleriniGosterir()
        Dim d As New Dunya
        Dim id = d.KargoKaydet(d.B2, d.B3)
        ' An extra load row gives the listing a second line, from B2 to R1.
        Sorgula("insert into kargorotaislemleri (kargoID, kaynaksubeID, hedefsubeID, islem, sira, tarih) values (" & id & ", " & d.B2 & ", " & d.R1 & ", 'Araca Yüklendi', 1, '01.01.2026')")
        Dim sayfa = Ara(CStr(id))
        Dim detay = Regex.Match(sayfa, "id=""dvDetay"".*?</table>", RegexOptions.Singleline).Value
        Assert.Contains("<td>gonderensube</td><td>" & d.Ad(d.B2) & "</td>", detay)
        Assert.Contains("<td>alicisube</td><td>" & d.Ad(d.B3) & "</td>", detay)
        Dim dokum = Regex.Match(sayfa, "id=""gvDokum"".*?</table>", RegexOptions.Singleline).Value
        Assert.Contains("<td>" & d.Ad(d.B2) & "</td><td>kargo müşteriden teslim alındı</td>", dokum)
        Assert.Contains("<td>" & d.Ad(d.B2) & "</td><td>" & d.Ad(d.R1) & "</td><td>Araca Yüklendi</td>", dokum)
        ' A number with no parcel is expected to give a page without any table cells.
        Assert.DoesNotContain("<td>", Ara("999999"))
    End Sub

    <Fact>
    Public Sub SayiOlmayanNumaraSorgulanmaz()
        ' Text that is not a number must produce no table, and the box keeps what was typed, quote
        ' included.
        Dim sayfa = Ara("abc' or 1=1")
        Assert.DoesNotContain("<table", sayfa)
        Assert.Contains("value=""abc' or 1=1""", sayfa)
    End Sub
End Class
