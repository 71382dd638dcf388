<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubeEkran
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SubeEkran))
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.bt_hesapla = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tbKoliAgirlik = New System.Windows.Forms.TextBox()
        Me.tbKoliBoyutu = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tbKargoIcerigi = New System.Windows.Forms.TextBox()
        Me.cbFaturaTuru = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cbKargoTuru = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.bt_İPTAL = New System.Windows.Forms.Button()
        Me.bt_kaydet = New System.Windows.Forms.Button()
        Me.tbAliciAdres = New System.Windows.Forms.TextBox()
        Me.tbAliciSoyad = New System.Windows.Forms.TextBox()
        Me.tbAliciTelefon = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbAliciAd = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbAliciTC = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnTeslimEt = New System.Windows.Forms.Button()
        Me.dgvMerkezdenGelenKargolar = New System.Windows.Forms.DataGridView()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnAracaYükle = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dgvMusteridenGelenKargolar = New System.Windows.Forms.DataGridView()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnFisBas = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tbFaturaTutar = New System.Windows.Forms.TextBox()
        Me.chAdresAlimli = New System.Windows.Forms.CheckBox()
        Me.chAdresTeslim = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cbOdemeTuru = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cbHedefSube = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cbGonderenSube = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblRota = New System.Windows.Forms.Label()
        Me.lbRota = New System.Windows.Forms.ListBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.llbGondericiBul = New System.Windows.Forms.LinkLabel()
        Me.tbGonderenAdres = New System.Windows.Forms.TextBox()
        Me.tbGonderenTelefon = New System.Windows.Forms.TextBox()
        Me.tbGonderenSoyad = New System.Windows.Forms.TextBox()
        Me.tbGonderenAd = New System.Windows.Forms.TextBox()
        Me.tbGonderenTC = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.llbAliciBul = New System.Windows.Forms.LinkLabel()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.dgvMerkezdenGelenIndirilmemisKargolar = New System.Windows.Forms.DataGridView()
        Me.btnAractanIndir = New System.Windows.Forms.Button()
        Me.tpDagitimAracinaYukle = New System.Windows.Forms.TabPage()
        Me.dgvDagitim = New System.Windows.Forms.DataGridView()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.btnDagitimAracinaYukle = New System.Windows.Forms.Button()
        Me.tpDagitimdanDonus = New System.Windows.Forms.TabPage()
        Me.dgvDagitimdanDonus = New System.Windows.Forms.DataGridView()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.tbDigerSebep = New System.Windows.Forms.TextBox()
        Me.cbSebepler = New System.Windows.Forms.ComboBox()
        Me.btnTeslimEdilemedi = New System.Windows.Forms.Button()
        Me.btnTeslimEdildi = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgvMerkezdenGelenKargolar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvMusteridenGelenKargolar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgvMerkezdenGelenIndirilmemisKargolar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDagitimAracinaYukle.SuspendLayout()
        CType(Me.dgvDagitim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDagitimdanDonus.SuspendLayout()
        CType(Me.dgvDagitimdanDonus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 27)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(125, 20)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "ÖDEME TÜRÜ :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.bt_hesapla)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.tbKoliAgirlik)
        Me.GroupBox3.Controls.Add(Me.tbKoliBoyutu)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.tbKargoIcerigi)
        Me.GroupBox3.Controls.Add(Me.cbFaturaTuru)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.cbKargoTuru)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 295)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(320, 230)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "KARGO BİLGİLERİ"
        '
        'bt_hesapla
        '
        Me.bt_hesapla.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_hesapla.Location = New System.Drawing.Point(137, 186)
        Me.bt_hesapla.Name = "bt_hesapla"
        Me.bt_hesapla.Size = New System.Drawing.Size(175, 31)
        Me.bt_hesapla.TabIndex = 11
        Me.bt_hesapla.Text = "HESAPLA"
        Me.bt_hesapla.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(9, 157)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(115, 20)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "KARGO KİLO :"
        '
        'tbKoliAgirlik
        '
        Me.tbKoliAgirlik.Location = New System.Drawing.Point(137, 154)
        Me.tbKoliAgirlik.Name = "tbKoliAgirlik"
        Me.tbKoliAgirlik.Size = New System.Drawing.Size(175, 26)
        Me.tbKoliAgirlik.TabIndex = 9
        Me.tbKoliAgirlik.Text = "2"
        '
        'tbKoliBoyutu
        '
        Me.tbKoliBoyutu.Location = New System.Drawing.Point(139, 122)
        Me.tbKoliBoyutu.Name = "tbKoliBoyutu"
        Me.tbKoliBoyutu.Size = New System.Drawing.Size(174, 26)
        Me.tbKoliBoyutu.TabIndex = 9
        Me.tbKoliBoyutu.Text = "10"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(9, 125)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(124, 20)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "KOLİ BOYUTU :"
        '
        'tbKargoIcerigi
        '
        Me.tbKargoIcerigi.Location = New System.Drawing.Point(140, 93)
        Me.tbKargoIcerigi.Name = "tbKargoIcerigi"
        Me.tbKargoIcerigi.Size = New System.Drawing.Size(174, 26)
        Me.tbKargoIcerigi.TabIndex = 7
        Me.tbKargoIcerigi.Text = "Belirtilmemiş"
        '
        'cbFaturaTuru
        '
        Me.cbFaturaTuru.FormattingEnabled = True
        Me.cbFaturaTuru.Items.AddRange(New Object() {"Bireysel", "Ticari"})
        Me.cbFaturaTuru.Location = New System.Drawing.Point(140, 61)
        Me.cbFaturaTuru.Name = "cbFaturaTuru"
        Me.cbFaturaTuru.Size = New System.Drawing.Size(174, 28)
        Me.cbFaturaTuru.TabIndex = 6
        Me.cbFaturaTuru.Text = "Bireysel"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(9, 96)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(141, 20)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "KARGO İÇERİĞİ :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(9, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(131, 20)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "FATURA TÜRÜ :"
        '
        'cbKargoTuru
        '
        Me.cbKargoTuru.FormattingEnabled = True
        Me.cbKargoTuru.Items.AddRange(New Object() {"Evrak", "Ürün (Normal)", "Ürün (Kırılabilir)"})
        Me.cbKargoTuru.Location = New System.Drawing.Point(139, 28)
        Me.cbKargoTuru.Name = "cbKargoTuru"
        Me.cbKargoTuru.Size = New System.Drawing.Size(174, 28)
        Me.cbKargoTuru.TabIndex = 1
        Me.cbKargoTuru.Text = "Ürün (Normal)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(9, 31)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(124, 20)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "KARGO TÜRÜ :"
        '
        'bt_İPTAL
        '
        Me.bt_İPTAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_İPTAL.Location = New System.Drawing.Point(227, 161)
        Me.bt_İPTAL.Name = "bt_İPTAL"
        Me.bt_İPTAL.Size = New System.Drawing.Size(89, 31)
        Me.bt_İPTAL.TabIndex = 10
        Me.bt_İPTAL.Text = "İPTAL"
        Me.bt_İPTAL.UseVisualStyleBackColor = False
        '
        'bt_kaydet
        '
        Me.bt_kaydet.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_kaydet.Location = New System.Drawing.Point(10, 161)
        Me.bt_kaydet.Name = "bt_kaydet"
        Me.bt_kaydet.Size = New System.Drawing.Size(101, 31)
        Me.bt_kaydet.TabIndex = 9
        Me.bt_kaydet.Text = "KAYDET"
        Me.bt_kaydet.UseVisualStyleBackColor = False
        '
        'tbAliciAdres
        '
        Me.tbAliciAdres.Location = New System.Drawing.Point(96, 130)
        Me.tbAliciAdres.Multiline = True
        Me.tbAliciAdres.Name = "tbAliciAdres"
        Me.tbAliciAdres.Size = New System.Drawing.Size(231, 78)
        Me.tbAliciAdres.TabIndex = 2
        '
        'tbAliciSoyad
        '
        Me.tbAliciSoyad.Location = New System.Drawing.Point(96, 74)
        Me.tbAliciSoyad.Name = "tbAliciSoyad"
        Me.tbAliciSoyad.Size = New System.Drawing.Size(231, 26)
        Me.tbAliciSoyad.TabIndex = 2
        '
        'tbAliciTelefon
        '
        Me.tbAliciTelefon.Location = New System.Drawing.Point(96, 102)
        Me.tbAliciTelefon.Name = "tbAliciTelefon"
        Me.tbAliciTelefon.Size = New System.Drawing.Size(231, 26)
        Me.tbAliciTelefon.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "AD :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "SOYAD :"
        '
        'tbAliciAd
        '
        Me.tbAliciAd.Location = New System.Drawing.Point(96, 46)
        Me.tbAliciAd.Name = "tbAliciAd"
        Me.tbAliciAd.Size = New System.Drawing.Size(231, 26)
        Me.tbAliciAd.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "TELEFON :"
        '
        'tbAliciTC
        '
        Me.tbAliciTC.Location = New System.Drawing.Point(96, 18)
        Me.tbAliciTC.Name = "tbAliciTC"
        Me.tbAliciTC.Size = New System.Drawing.Size(193, 26)
        Me.tbAliciTC.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 20)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "TC :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 140)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 20)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "ADRES :"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnTeslimEt)
        Me.TabPage2.Controls.Add(Me.dgvMerkezdenGelenKargolar)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.btnAracaYükle)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(918, 608)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Gelen Kargolar"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnTeslimEt
        '
        Me.btnTeslimEt.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnTeslimEt.Location = New System.Drawing.Point(3, 556)
        Me.btnTeslimEt.Name = "btnTeslimEt"
        Me.btnTeslimEt.Size = New System.Drawing.Size(912, 49)
        Me.btnTeslimEt.TabIndex = 6
        Me.btnTeslimEt.Text = "Müşteriye Teslim Et"
        Me.btnTeslimEt.UseVisualStyleBackColor = True
        '
        'dgvMerkezdenGelenKargolar
        '
        Me.dgvMerkezdenGelenKargolar.AllowUserToAddRows = False
        Me.dgvMerkezdenGelenKargolar.AllowUserToDeleteRows = False
        Me.dgvMerkezdenGelenKargolar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMerkezdenGelenKargolar.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvMerkezdenGelenKargolar.Location = New System.Drawing.Point(3, 320)
        Me.dgvMerkezdenGelenKargolar.Name = "dgvMerkezdenGelenKargolar"
        Me.dgvMerkezdenGelenKargolar.ReadOnly = True
        Me.dgvMerkezdenGelenKargolar.Size = New System.Drawing.Size(912, 236)
        Me.dgvMerkezdenGelenKargolar.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.Location = New System.Drawing.Point(3, 300)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(411, 20)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Merkezler'den Gelip Müşterilere Teslim Edilecek Kargolar:"
        '
        'btnAracaYükle
        '
        Me.btnAracaYükle.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnAracaYükle.Location = New System.Drawing.Point(3, 253)
        Me.btnAracaYükle.Name = "btnAracaYükle"
        Me.btnAracaYükle.Size = New System.Drawing.Size(912, 47)
        Me.btnAracaYükle.TabIndex = 3
        Me.btnAracaYükle.Text = "Araca Yükle"
        Me.btnAracaYükle.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.dgvMusteridenGelenKargolar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(912, 250)
        Me.Panel1.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(413, 20)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Müşteriden Teslim Alınıp, Merkeze Gönderilecek Kargolar:"
        '
        'dgvMusteridenGelenKargolar
        '
        Me.dgvMusteridenGelenKargolar.AllowUserToAddRows = False
        Me.dgvMusteridenGelenKargolar.AllowUserToDeleteRows = False
        Me.dgvMusteridenGelenKargolar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMusteridenGelenKargolar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dgvMusteridenGelenKargolar.Location = New System.Drawing.Point(0, 23)
        Me.dgvMusteridenGelenKargolar.Name = "dgvMusteridenGelenKargolar"
        Me.dgvMusteridenGelenKargolar.ReadOnly = True
        Me.dgvMusteridenGelenKargolar.Size = New System.Drawing.Size(912, 227)
        Me.dgvMusteridenGelenKargolar.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnFisBas)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.tbFaturaTutar)
        Me.GroupBox4.Controls.Add(Me.chAdresAlimli)
        Me.GroupBox4.Controls.Add(Me.chAdresTeslim)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.cbOdemeTuru)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.bt_kaydet)
        Me.GroupBox4.Controls.Add(Me.bt_İPTAL)
        Me.GroupBox4.Location = New System.Drawing.Point(334, 320)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(344, 205)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "DİĞER BİLGİLER"
        '
        'btnFisBas
        '
        Me.btnFisBas.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.btnFisBas.Enabled = False
        Me.btnFisBas.Location = New System.Drawing.Point(117, 161)
        Me.btnFisBas.Name = "btnFisBas"
        Me.btnFisBas.Size = New System.Drawing.Size(101, 31)
        Me.btnFisBas.TabIndex = 11
        Me.btnFisBas.Text = "FİŞ BAS"
        Me.btnFisBas.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(5, 112)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(144, 20)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "FATURA TUTARI :"
        '
        'tbFaturaTutar
        '
        Me.tbFaturaTutar.Location = New System.Drawing.Point(161, 109)
        Me.tbFaturaTutar.Name = "tbFaturaTutar"
        Me.tbFaturaTutar.Size = New System.Drawing.Size(155, 26)
        Me.tbFaturaTutar.TabIndex = 8
        '
        'chAdresAlimli
        '
        Me.chAdresAlimli.AutoSize = True
        Me.chAdresAlimli.Location = New System.Drawing.Point(161, 68)
        Me.chAdresAlimli.Name = "chAdresAlimli"
        Me.chAdresAlimli.Size = New System.Drawing.Size(141, 24)
        Me.chAdresAlimli.TabIndex = 7
        Me.chAdresAlimli.Text = "ADRES ALIMLI"
        Me.chAdresAlimli.UseVisualStyleBackColor = True
        '
        'chAdresTeslim
        '
        Me.chAdresTeslim.AutoSize = True
        Me.chAdresTeslim.Location = New System.Drawing.Point(11, 68)
        Me.chAdresTeslim.Name = "chAdresTeslim"
        Me.chAdresTeslim.Size = New System.Drawing.Size(147, 24)
        Me.chAdresTeslim.TabIndex = 7
        Me.chAdresTeslim.Text = "ADRES TESLİM"
        Me.chAdresTeslim.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(9, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(0, 20)
        Me.Label19.TabIndex = 6
        '
        'cbOdemeTuru
        '
        Me.cbOdemeTuru.FormattingEnabled = True
        Me.cbOdemeTuru.Items.AddRange(New Object() {"Nakit", "Kredi Kartı"})
        Me.cbOdemeTuru.Location = New System.Drawing.Point(142, 19)
        Me.cbOdemeTuru.Name = "cbOdemeTuru"
        Me.cbOdemeTuru.Size = New System.Drawing.Size(174, 28)
        Me.cbOdemeTuru.TabIndex = 5
        Me.cbOdemeTuru.Text = "Nakit"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.tpDagitimAracinaYukle)
        Me.TabControl1.Controls.Add(Me.tpDagitimdanDonus)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(926, 641)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.cbHedefSube)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.cbGonderenSube)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.lblRota)
        Me.TabPage1.Controls.Add(Me.lbRota)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(918, 608)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Kargo Teslim Al"
        '
        'cbHedefSube
        '
        Me.cbHedefSube.FormattingEnabled = True
        Me.cbHedefSube.Location = New System.Drawing.Point(430, 10)
        Me.cbHedefSube.Name = "cbHedefSube"
        Me.cbHedefSube.Size = New System.Drawing.Size(248, 28)
        Me.cbHedefSube.TabIndex = 16
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(334, 14)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(95, 20)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "Hedef Şube"
        '
        'cbGonderenSube
        '
        Me.cbGonderenSube.FormattingEnabled = True
        Me.cbGonderenSube.Location = New System.Drawing.Point(140, 10)
        Me.cbGonderenSube.Name = "cbGonderenSube"
        Me.cbGonderenSube.Size = New System.Drawing.Size(188, 28)
        Me.cbGonderenSube.TabIndex = 14
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(11, 14)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(123, 20)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "Gönderen Şube"
        '
        'lblRota
        '
        Me.lblRota.AutoSize = True
        Me.lblRota.Location = New System.Drawing.Point(690, 24)
        Me.lblRota.Name = "lblRota"
        Me.lblRota.Size = New System.Drawing.Size(48, 20)
        Me.lblRota.TabIndex = 12
        Me.lblRota.Text = "Rota:"
        Me.lblRota.Visible = False
        '
        'lbRota
        '
        Me.lbRota.FormattingEnabled = True
        Me.lbRota.ItemHeight = 20
        Me.lbRota.Location = New System.Drawing.Point(694, 49)
        Me.lbRota.Name = "lbRota"
        Me.lbRota.Size = New System.Drawing.Size(209, 484)
        Me.lbRota.TabIndex = 11
        Me.lbRota.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.llbGondericiBul)
        Me.GroupBox2.Controls.Add(Me.tbGonderenAdres)
        Me.GroupBox2.Controls.Add(Me.tbGonderenTelefon)
        Me.GroupBox2.Controls.Add(Me.tbGonderenSoyad)
        Me.GroupBox2.Controls.Add(Me.tbGonderenAd)
        Me.GroupBox2.Controls.Add(Me.tbGonderenTC)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 69)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(320, 205)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GÖNDERİCİ BİLGİLERİ"
        '
        'llbGondericiBul
        '
        Me.llbGondericiBul.AutoSize = True
        Me.llbGondericiBul.Location = New System.Drawing.Point(282, 30)
        Me.llbGondericiBul.Name = "llbGondericiBul"
        Me.llbGondericiBul.Size = New System.Drawing.Size(32, 20)
        Me.llbGondericiBul.TabIndex = 3
        Me.llbGondericiBul.TabStop = True
        Me.llbGondericiBul.Text = "Bul"
        '
        'tbGonderenAdres
        '
        Me.tbGonderenAdres.Location = New System.Drawing.Point(109, 131)
        Me.tbGonderenAdres.Multiline = True
        Me.tbGonderenAdres.Name = "tbGonderenAdres"
        Me.tbGonderenAdres.Size = New System.Drawing.Size(204, 72)
        Me.tbGonderenAdres.TabIndex = 2
        '
        'tbGonderenTelefon
        '
        Me.tbGonderenTelefon.Location = New System.Drawing.Point(109, 104)
        Me.tbGonderenTelefon.Name = "tbGonderenTelefon"
        Me.tbGonderenTelefon.Size = New System.Drawing.Size(204, 26)
        Me.tbGonderenTelefon.TabIndex = 2
        '
        'tbGonderenSoyad
        '
        Me.tbGonderenSoyad.Location = New System.Drawing.Point(109, 78)
        Me.tbGonderenSoyad.Name = "tbGonderenSoyad"
        Me.tbGonderenSoyad.Size = New System.Drawing.Size(204, 26)
        Me.tbGonderenSoyad.TabIndex = 2
        '
        'tbGonderenAd
        '
        Me.tbGonderenAd.Location = New System.Drawing.Point(108, 53)
        Me.tbGonderenAd.Name = "tbGonderenAd"
        Me.tbGonderenAd.Size = New System.Drawing.Size(204, 26)
        Me.tbGonderenAd.TabIndex = 2
        '
        'tbGonderenTC
        '
        Me.tbGonderenTC.Location = New System.Drawing.Point(109, 27)
        Me.tbGonderenTC.Name = "tbGonderenTC"
        Me.tbGonderenTC.Size = New System.Drawing.Size(167, 26)
        Me.tbGonderenTC.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 135)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 20)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "ADRES :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 20)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "TC :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 20)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "TELEFON :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 20)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "SOYAD :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 20)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "AD :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.llbAliciBul)
        Me.GroupBox1.Controls.Add(Me.tbAliciAdres)
        Me.GroupBox1.Controls.Add(Me.tbAliciSoyad)
        Me.GroupBox1.Controls.Add(Me.tbAliciTelefon)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.tbAliciAd)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.tbAliciTC)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Location = New System.Drawing.Point(334, 69)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(344, 216)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ALICI BİLGİLERİ"
        '
        'llbAliciBul
        '
        Me.llbAliciBul.AutoSize = True
        Me.llbAliciBul.Location = New System.Drawing.Point(295, 24)
        Me.llbAliciBul.Name = "llbAliciBul"
        Me.llbAliciBul.Size = New System.Drawing.Size(32, 20)
        Me.llbAliciBul.TabIndex = 3
        Me.llbAliciBul.TabStop = True
        Me.llbAliciBul.Text = "Bul"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.dgvMerkezdenGelenIndirilmemisKargolar)
        Me.TabPage3.Controls.Add(Me.btnAractanIndir)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(918, 608)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Merkezden Kargo Kabul"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Location = New System.Drawing.Point(3, 3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(799, 20)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Merkezden Gelip Henüz Araçtan İndirilmemiş Kargolar. İndirmek için ilgili ürünü s" & _
    "eçip 'Araçtan İndir' komutu verin."
        '
        'dgvMerkezdenGelenIndirilmemisKargolar
        '
        Me.dgvMerkezdenGelenIndirilmemisKargolar.AllowUserToAddRows = False
        Me.dgvMerkezdenGelenIndirilmemisKargolar.AllowUserToDeleteRows = False
        Me.dgvMerkezdenGelenIndirilmemisKargolar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMerkezdenGelenIndirilmemisKargolar.Location = New System.Drawing.Point(6, 26)
        Me.dgvMerkezdenGelenIndirilmemisKargolar.MultiSelect = False
        Me.dgvMerkezdenGelenIndirilmemisKargolar.Name = "dgvMerkezdenGelenIndirilmemisKargolar"
        Me.dgvMerkezdenGelenIndirilmemisKargolar.ReadOnly = True
        Me.dgvMerkezdenGelenIndirilmemisKargolar.Size = New System.Drawing.Size(912, 500)
        Me.dgvMerkezdenGelenIndirilmemisKargolar.TabIndex = 0
        '
        'btnAractanIndir
        '
        Me.btnAractanIndir.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnAractanIndir.Location = New System.Drawing.Point(3, 532)
        Me.btnAractanIndir.Name = "btnAractanIndir"
        Me.btnAractanIndir.Size = New System.Drawing.Size(912, 73)
        Me.btnAractanIndir.TabIndex = 2
        Me.btnAractanIndir.Text = "Araçtan İndir"
        Me.btnAractanIndir.UseVisualStyleBackColor = True
        '
        'tpDagitimAracinaYukle
        '
        Me.tpDagitimAracinaYukle.Controls.Add(Me.dgvDagitim)
        Me.tpDagitimAracinaYukle.Controls.Add(Me.Label24)
        Me.tpDagitimAracinaYukle.Controls.Add(Me.btnDagitimAracinaYukle)
        Me.tpDagitimAracinaYukle.Location = New System.Drawing.Point(4, 29)
        Me.tpDagitimAracinaYukle.Name = "tpDagitimAracinaYukle"
        Me.tpDagitimAracinaYukle.Size = New System.Drawing.Size(918, 608)
        Me.tpDagitimAracinaYukle.TabIndex = 3
        Me.tpDagitimAracinaYukle.Text = "Dağıtım Aracına Yükle"
        Me.tpDagitimAracinaYukle.UseVisualStyleBackColor = True
        '
        'dgvDagitim
        '
        Me.dgvDagitim.AllowUserToAddRows = False
        Me.dgvDagitim.AllowUserToDeleteRows = False
        Me.dgvDagitim.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDagitim.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dgvDagitim.Location = New System.Drawing.Point(0, 28)
        Me.dgvDagitim.Name = "dgvDagitim"
        Me.dgvDagitim.ReadOnly = True
        Me.dgvDagitim.Size = New System.Drawing.Size(918, 546)
        Me.dgvDagitim.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(2, 5)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(608, 20)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Şubeye gelmiş ve dağıtım araçlarıyla dağıtıma çıkarılacak ürünleri aşadağı görebi" & _
    "lirsiniz"
        '
        'btnDagitimAracinaYukle
        '
        Me.btnDagitimAracinaYukle.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnDagitimAracinaYukle.Location = New System.Drawing.Point(0, 574)
        Me.btnDagitimAracinaYukle.Name = "btnDagitimAracinaYukle"
        Me.btnDagitimAracinaYukle.Size = New System.Drawing.Size(918, 34)
        Me.btnDagitimAracinaYukle.TabIndex = 2
        Me.btnDagitimAracinaYukle.Text = "Dağıtım Aracına Yükle"
        Me.btnDagitimAracinaYukle.UseVisualStyleBackColor = True
        '
        'tpDagitimdanDonus
        '
        Me.tpDagitimdanDonus.Controls.Add(Me.dgvDagitimdanDonus)
        Me.tpDagitimdanDonus.Controls.Add(Me.Label25)
        Me.tpDagitimdanDonus.Controls.Add(Me.Panel2)
        Me.tpDagitimdanDonus.Location = New System.Drawing.Point(4, 29)
        Me.tpDagitimdanDonus.Name = "tpDagitimdanDonus"
        Me.tpDagitimdanDonus.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDagitimdanDonus.Size = New System.Drawing.Size(918, 608)
        Me.tpDagitimdanDonus.TabIndex = 4
        Me.tpDagitimdanDonus.Text = "Dağıtımdan Dönüş"
        Me.tpDagitimdanDonus.UseVisualStyleBackColor = True
        '
        'dgvDagitimdanDonus
        '
        Me.dgvDagitimdanDonus.AllowUserToAddRows = False
        Me.dgvDagitimdanDonus.AllowUserToDeleteRows = False
        Me.dgvDagitimdanDonus.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDagitimdanDonus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dgvDagitimdanDonus.Location = New System.Drawing.Point(3, 26)
        Me.dgvDagitimdanDonus.Name = "dgvDagitimdanDonus"
        Me.dgvDagitimdanDonus.ReadOnly = True
        Me.dgvDagitimdanDonus.Size = New System.Drawing.Size(912, 527)
        Me.dgvDagitimdanDonus.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(0, 3)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(1131, 20)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "Dağıtım aracı geri döndüğünde, ürünlerin teslim edilip edilmediğini buradan sistem" & _
    "e girebilirsiniz. Teslim edilmemesi durumunda gerekçe de belirtmek gerekmekte"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.btnTeslimEdildi)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(3, 553)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(912, 52)
        Me.Panel2.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.tbDigerSebep)
        Me.Panel3.Controls.Add(Me.cbSebepler)
        Me.Panel3.Controls.Add(Me.btnTeslimEdilemedi)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(322, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(590, 52)
        Me.Panel3.TabIndex = 3
        '
        'tbDigerSebep
        '
        Me.tbDigerSebep.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tbDigerSebep.Location = New System.Drawing.Point(0, 26)
        Me.tbDigerSebep.Name = "tbDigerSebep"
        Me.tbDigerSebep.Size = New System.Drawing.Size(435, 26)
        Me.tbDigerSebep.TabIndex = 2
        Me.tbDigerSebep.Text = "Açıklama Girin"
        Me.tbDigerSebep.Visible = False
        '
        'cbSebepler
        '
        Me.cbSebepler.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbSebepler.FormattingEnabled = True
        Me.cbSebepler.Items.AddRange(New Object() {"Adreste bulunamadı.", "Adreste bulunamadı ve Telefonla Ulaşılamadı.", "Zaman Yetmedi.", "Diğer"})
        Me.cbSebepler.Location = New System.Drawing.Point(0, 0)
        Me.cbSebepler.Name = "cbSebepler"
        Me.cbSebepler.Size = New System.Drawing.Size(435, 28)
        Me.cbSebepler.TabIndex = 1
        Me.cbSebepler.Text = "Teslim Edilememe Sebebini Seçin"
        '
        'btnTeslimEdilemedi
        '
        Me.btnTeslimEdilemedi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTeslimEdilemedi.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnTeslimEdilemedi.Location = New System.Drawing.Point(435, 0)
        Me.btnTeslimEdilemedi.Name = "btnTeslimEdilemedi"
        Me.btnTeslimEdilemedi.Size = New System.Drawing.Size(155, 52)
        Me.btnTeslimEdilemedi.TabIndex = 3
        Me.btnTeslimEdilemedi.Text = "Teslim Edilemedi"
        Me.btnTeslimEdilemedi.UseVisualStyleBackColor = False
        '
        'btnTeslimEdildi
        '
        Me.btnTeslimEdildi.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTeslimEdildi.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTeslimEdildi.Location = New System.Drawing.Point(0, 0)
        Me.btnTeslimEdildi.Name = "btnTeslimEdildi"
        Me.btnTeslimEdildi.Size = New System.Drawing.Size(322, 52)
        Me.btnTeslimEdildi.TabIndex = 0
        Me.btnTeslimEdildi.Text = "Teslim Edildi"
        Me.btnTeslimEdildi.UseVisualStyleBackColor = False
        '
        'SubeEkran
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(926, 641)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SubeEkran"
        Me.Text = "SubeEkran"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.dgvMerkezdenGelenKargolar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgvMusteridenGelenKargolar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.dgvMerkezdenGelenIndirilmemisKargolar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDagitimAracinaYukle.ResumeLayout(False)
        Me.tpDagitimAracinaYukle.PerformLayout()
        CType(Me.dgvDagitim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDagitimdanDonus.ResumeLayout(False)
        Me.tpDagitimdanDonus.PerformLayout()
        CType(Me.dgvDagitimdanDonus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents bt_hesapla As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tbKoliAgirlik As System.Windows.Forms.TextBox
    Friend WithEvents tbKoliBoyutu As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents tbKargoIcerigi As System.Windows.Forms.TextBox
    Friend WithEvents cbFaturaTuru As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cbKargoTuru As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents bt_İPTAL As System.Windows.Forms.Button
    Friend WithEvents bt_kaydet As System.Windows.Forms.Button
    Friend WithEvents tbAliciAdres As System.Windows.Forms.TextBox
    Friend WithEvents tbAliciSoyad As System.Windows.Forms.TextBox
    Friend WithEvents tbAliciTelefon As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbAliciAd As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbAliciTC As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tbFaturaTutar As System.Windows.Forms.TextBox
    Friend WithEvents chAdresAlimli As System.Windows.Forms.CheckBox
    Friend WithEvents chAdresTeslim As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cbOdemeTuru As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tbGonderenAdres As System.Windows.Forms.TextBox
    Friend WithEvents tbGonderenTelefon As System.Windows.Forms.TextBox
    Friend WithEvents tbGonderenSoyad As System.Windows.Forms.TextBox
    Friend WithEvents tbGonderenAd As System.Windows.Forms.TextBox
    Friend WithEvents tbGonderenTC As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblRota As System.Windows.Forms.Label
    Friend WithEvents lbRota As System.Windows.Forms.ListBox
    Friend WithEvents cbGonderenSube As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cbHedefSube As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents llbGondericiBul As System.Windows.Forms.LinkLabel
    Friend WithEvents llbAliciBul As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dgvMusteridenGelenKargolar As System.Windows.Forms.DataGridView
    Friend WithEvents btnAracaYükle As System.Windows.Forms.Button
    Friend WithEvents btnTeslimEt As System.Windows.Forms.Button
    Friend WithEvents dgvMerkezdenGelenKargolar As System.Windows.Forms.DataGridView
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents dgvMerkezdenGelenIndirilmemisKargolar As System.Windows.Forms.DataGridView
    Friend WithEvents btnAractanIndir As System.Windows.Forms.Button
    Friend WithEvents tpDagitimAracinaYukle As System.Windows.Forms.TabPage
    Friend WithEvents dgvDagitim As System.Windows.Forms.DataGridView
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnDagitimAracinaYukle As System.Windows.Forms.Button
    Friend WithEvents tpDagitimdanDonus As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents tbDigerSebep As System.Windows.Forms.TextBox
    Friend WithEvents cbSebepler As System.Windows.Forms.ComboBox
    Friend WithEvents btnTeslimEdilemedi As System.Windows.Forms.Button
    Friend WithEvents btnTeslimEdildi As System.Windows.Forms.Button
    Friend WithEvents dgvDagitimdanDonus As System.Windows.Forms.DataGridView
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents btnFisBas As System.Windows.Forms.Button

End Class
