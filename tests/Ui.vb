Imports System.Reflection
Imports System.Threading
Imports dotnetKargoClient

''' <summary>
''' Runs the client's forms on one thread with a message loop, as the program does, and answers the
''' message boxes and dialogs that a step opens.
''' </summary>
Public Module Ui
    Private host As Form
    Public ReadOnly Mesajlar As New List(Of String)
    Public Cevap As DialogResult = DialogResult.Yes
    Public DialogdaYap As Action(Of Form)

    Public Sub Calistir(ByVal adim As Action)
        If host Is Nothing Then
            Dim hazir As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    host = New Form
                                    Dim h = host.Handle
                                    hazir.Set()
                                    Application.Run()
                                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            hazir.WaitOne()
        End If
        Dim hata As Exception = Nothing
        host.Invoke(Sub()
                        Dim zamanlayici As New System.Windows.Forms.Timer With {.Interval = 50}
                        AddHandler zamanlayici.Tick, AddressOf Yanitla
                        zamanlayici.Start()
                        Try
                            adim()
                        Catch ex As Exception
                            hata = ex
                        Finally
                            zamanlayici.Dispose()
                        End Try
                    End Sub)
        If hata IsNot Nothing Then Throw New Exception(hata.Message, hata)
    End Sub

    Private Sub Yanitla(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Mesajlar.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                f.DialogResult = Cevap
            ElseIf DialogdaYap IsNot Nothing Then
                Dim yap = DialogdaYap
                DialogdaYap = Nothing
                host.BeginInvoke(Sub() yap(f))
            End If
        Next
    End Sub

    ''' <summary>Raises an event of a control as a user's action would, e.g. "Click".</summary>
    Public Sub Olay(ByVal kontrol As Control, ByVal ad As String, Optional ByVal e As EventArgs = Nothing)
        GetType(Control).GetMethod("On" & ad, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(kontrol, {If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>Calls a form's own handler that a focus change or link raises.</summary>
    Public Sub Isleyici(ByVal form As Form, ByVal ad As String, Optional ByVal e As EventArgs = Nothing)
        form.GetType().GetMethod(ad, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form, e})
    End Sub

    Public Sub Sec(ByVal dgv As DataGridView, ByVal sutun As String, ByVal deger As Object)
        Dim satir = dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(sutun).Value) = CStr(deger))
        dgv.CurrentCell = satir.Cells(sutun)
    End Sub

    ''' <summary>The program's own default instances of its first screens (My.Forms).</summary>
    Friend ReadOnly Property GirisEkrani As Login
        Get
            Return dotnetKargoClient.My.MyProject.Forms.Login
        End Get
    End Property

    Friend ReadOnly Property YonetimPaneli As Admin
        Get
            Return dotnetKargoClient.My.MyProject.Forms.Admin
        End Get
    End Property

    Public Function Acik(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).Last()
    End Function
End Module

''' <summary>Each test starts with no screen open and no message answered.</summary>
Public MustInherit Class EkranTesti
    Public Sub New()
        Calistir(Sub()
                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                         If f.Text <> "" OrElse TypeOf f Is Login Then f.Dispose()
                     Next
                 End Sub)
        Mesajlar.Clear()
        Cevap = DialogResult.Yes
    End Sub
End Class

''' <summary>
''' Two regions made for one test: R1 with sub-centre S1 (branch B1 under it) and branch B2, R2 with
''' branch B3; the regions are 500 km apart. Each branch's and S1's user name and password is its name.
''' </summary>
Public Class Dunya
    Private Shared sayac As Integer
    Public R1, R2, S1, B1, B2, B3 As Integer
    Public Ek As String

    Public Sub New()
        sayac += 1
        Ek = sayac & "x" & (DateTime.Now.Ticks Mod 1000000)
        R1 = Ekle("R1", 0, "NULL", True)
        R2 = Ekle("R2", 0, "NULL", True)
        S1 = Ekle("S1", R1, 10, True)
        B1 = Ekle("B1", S1, 5, False)
        B2 = Ekle("B2", R1, 7, False)
        B3 = Ekle("B3", R2, 8, False)
        Sorgula("insert into merkezbolgemesafeler values (" & R2 & ", " & R1 & ", 500)")
    End Sub

    Public Function Ad(ByVal id As Integer) As String
        Return Sorgula("select Adi from merkezlersubeler where ID = " & id).Rows(0)(0)
    End Function

    Private Function Ekle(ByVal ad As String, ByVal ust As Integer, ByVal mesafe As Object, ByVal merkezmi As Boolean) As Integer
        Dim kademe = If(ust = 0, 0, Sorgula("select kademe from merkezlersubeler where ID = " & ust).Rows(0)(0) + 1)
        ad &= Ek
        Sorgula("insert into merkezlersubeler (Adi, ustMerkez, kademe, ustMerkezMesafe, merkezmi, kullaniciadi, sifre) values ('" & ad & "', " & ust & ", " & kademe & ", " & mesafe & ", '" & merkezmi & "', '" & ad & "', '" & ad & "')")
        Return Sorgula("select max(ID) from merkezlersubeler").Rows(0)(0)
    End Function

    ''' <summary>Opens a branch's screen locked to it, as its sign-in does.</summary>
    Public Function SubeAc(ByVal id As Integer) As SubeEkran
        Dim f As New SubeEkran
        f.SubeSec(id, Ad(id), True)
        f.Show()
        Return f
    End Function

    ''' <summary>Registers a parcel at a branch's screen, as job 9 does, and returns its number.</summary>
    Public Function KargoKaydet(ByVal kaynak As Integer, ByVal hedef As Integer, Optional ByVal sonra As Action(Of SubeEkran) = Nothing) As Integer
        Dim id As Integer
        Calistir(Sub()
                     Dim f = SubeAc(kaynak)
                     f.cbHedefSube.SelectedValue = hedef
                     f.tbGonderenTC.Text = "1"
                     f.tbAliciAd.Text = "Alıcı"
                     f.tbKoliAgirlik.Text = "2"
                     f.tbKoliBoyutu.Text = "3"
                     Olay(f.bt_kaydet, "Click")
                     id = Sorgula("select max(kargoID) from kargolar").Rows(0)(0)
                     If sonra IsNot Nothing Then sonra(f)
                     f.Dispose()
                 End Sub)
        Return id
    End Function
End Class
