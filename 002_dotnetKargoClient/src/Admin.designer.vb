<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Admin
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Admin))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbSifre = New System.Windows.Forms.TextBox()
        Me.tbKullaniciAdi = New System.Windows.Forms.TextBox()
        Me.tbMesafe = New System.Windows.Forms.TextBox()
        Me.tbSubeEkle = New System.Windows.Forms.Button()
        Me.tbSubeAdi = New System.Windows.Forms.TextBox()
        Me.btnSil = New System.Windows.Forms.Button()
        Me.btnKargoRotaIslemleri = New System.Windows.Forms.Button()
        Me.btnSubeSec = New System.Windows.Forms.Button()
        Me.lbSubelerdekiAraclariGoster = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tvSubeler = New System.Windows.Forms.TreeView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbAltMerkezMEsafe = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbAltMerkezSifre = New System.Windows.Forms.TextBox()
        Me.tbAltMerkezKullaniciAdi = New System.Windows.Forms.TextBox()
        Me.tbAltMerkezMesafe = New System.Windows.Forms.TextBox()
        Me.tbAltMerkezAdi = New System.Windows.Forms.TextBox()
        Me.btnEkle = New System.Windows.Forms.Button()
        Me.btnMerkeziSil = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tvMerkezler = New System.Windows.Forms.TreeView()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnAnaMerkezEkle = New System.Windows.Forms.Button()
        Me.flpMerkezler = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbAnaMerkezAdi = New System.Windows.Forms.TextBox()
        Me.imagelist1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.dotnetKargoDataSet = New Global.dotnetKargoClient.dotnetKargoDataSet()
        Me.musterilerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.musterilerTableAdapter = New Global.dotnetKargoClient.dotnetKargoDataSetTableAdapters.musterilerTableAdapter()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dotnetKargoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.musterilerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(642, 385)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Controls.Add(Me.btnSil)
        Me.TabPage3.Controls.Add(Me.btnKargoRotaIslemleri)
        Me.TabPage3.Controls.Add(Me.btnSubeSec)
        Me.TabPage3.Controls.Add(Me.lbSubelerdekiAraclariGoster)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.tvSubeler)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(634, 352)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Şube Ekle"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.tbSifre)
        Me.GroupBox1.Controls.Add(Me.tbKullaniciAdi)
        Me.GroupBox1.Controls.Add(Me.tbMesafe)
        Me.GroupBox1.Controls.Add(Me.tbSubeEkle)
        Me.GroupBox1.Controls.Add(Me.tbSubeAdi)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(379, 134)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(237, 204)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Şube Ekle"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 123)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(42, 20)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "Şifre"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 91)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(93, 20)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "Kullanıcı Adı"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 62)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 20)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Mesafe"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 20)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Şube Adı"
        '
        'tbSifre
        '
        Me.tbSifre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tbSifre.Location = New System.Drawing.Point(105, 120)
        Me.tbSifre.Name = "tbSifre"
        Me.tbSifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbSifre.Size = New System.Drawing.Size(126, 26)
        Me.tbSifre.TabIndex = 7
        '
        'tbKullaniciAdi
        '
        Me.tbKullaniciAdi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tbKullaniciAdi.Location = New System.Drawing.Point(105, 88)
        Me.tbKullaniciAdi.Name = "tbKullaniciAdi"
        Me.tbKullaniciAdi.Size = New System.Drawing.Size(126, 26)
        Me.tbKullaniciAdi.TabIndex = 7
        '
        'tbMesafe
        '
        Me.tbMesafe.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tbMesafe.Location = New System.Drawing.Point(105, 56)
        Me.tbMesafe.Name = "tbMesafe"
        Me.tbMesafe.Size = New System.Drawing.Size(126, 26)
        Me.tbMesafe.TabIndex = 7
        '
        'tbSubeEkle
        '
        Me.tbSubeEkle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbSubeEkle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tbSubeEkle.Location = New System.Drawing.Point(6, 157)
        Me.tbSubeEkle.Name = "tbSubeEkle"
        Me.tbSubeEkle.Size = New System.Drawing.Size(225, 37)
        Me.tbSubeEkle.TabIndex = 8
        Me.tbSubeEkle.Text = "Şube Ekle"
        Me.tbSubeEkle.UseVisualStyleBackColor = False
        '
        'tbSubeAdi
        '
        Me.tbSubeAdi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tbSubeAdi.Location = New System.Drawing.Point(105, 24)
        Me.tbSubeAdi.Name = "tbSubeAdi"
        Me.tbSubeAdi.Size = New System.Drawing.Size(126, 26)
        Me.tbSubeAdi.TabIndex = 7
        '
        'btnSil
        '
        Me.btnSil.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSil.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnSil.Location = New System.Drawing.Point(8, 297)
        Me.btnSil.Name = "btnSil"
        Me.btnSil.Size = New System.Drawing.Size(362, 41)
        Me.btnSil.TabIndex = 20
        Me.btnSil.Text = "Şubeyi / Merkezi Sil"
        Me.btnSil.UseVisualStyleBackColor = False
        '
        'btnKargoRotaIslemleri
        '
        Me.btnKargoRotaIslemleri.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnKargoRotaIslemleri.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnKargoRotaIslemleri.Location = New System.Drawing.Point(379, 84)
        Me.btnKargoRotaIslemleri.Name = "btnKargoRotaIslemleri"
        Me.btnKargoRotaIslemleri.Size = New System.Drawing.Size(246, 44)
        Me.btnKargoRotaIslemleri.TabIndex = 19
        Me.btnKargoRotaIslemleri.Text = "Kargo Rota İşlemleri"
        Me.btnKargoRotaIslemleri.UseVisualStyleBackColor = False
        '
        'btnSubeSec
        '
        Me.btnSubeSec.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSubeSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnSubeSec.Location = New System.Drawing.Point(379, 34)
        Me.btnSubeSec.Name = "btnSubeSec"
        Me.btnSubeSec.Size = New System.Drawing.Size(246, 44)
        Me.btnSubeSec.TabIndex = 18
        Me.btnSubeSec.Text = "Şube Ekranı"
        Me.btnSubeSec.UseVisualStyleBackColor = False
        '
        'lbSubelerdekiAraclariGoster
        '
        Me.lbSubelerdekiAraclariGoster.AutoSize = True
        Me.lbSubelerdekiAraclariGoster.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbSubelerdekiAraclariGoster.Location = New System.Drawing.Point(379, 9)
        Me.lbSubelerdekiAraclariGoster.Name = "lbSubelerdekiAraclariGoster"
        Me.lbSubelerdekiAraclariGoster.TabIndex = 21
        Me.lbSubelerdekiAraclariGoster.TabStop = True
        Me.lbSubelerdekiAraclariGoster.Text = "Şubelerdeki Araçlar"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(138, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Üst Merkez Seçin:"
        '
        'tvSubeler
        '
        Me.tvSubeler.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tvSubeler.Location = New System.Drawing.Point(8, 34)
        Me.tvSubeler.Name = "tvSubeler"
        Me.tvSubeler.Size = New System.Drawing.Size(362, 257)
        Me.tvSubeler.TabIndex = 11
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.btnMerkeziSil)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.tvMerkezler)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(634, 352)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Alt Merkez Ekle"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.lbAltMerkezMEsafe)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.tbAltMerkezSifre)
        Me.GroupBox2.Controls.Add(Me.tbAltMerkezKullaniciAdi)
        Me.GroupBox2.Controls.Add(Me.tbAltMerkezMesafe)
        Me.GroupBox2.Controls.Add(Me.tbAltMerkezAdi)
        Me.GroupBox2.Controls.Add(Me.btnEkle)
        Me.GroupBox2.Location = New System.Drawing.Point(349, 37)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(282, 219)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Merkez Ekle"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 141)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 20)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "Şifre"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 103)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(93, 20)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Kullanıcı Adı"
        '
        'lbAltMerkezMEsafe
        '
        Me.lbAltMerkezMEsafe.AutoSize = True
        Me.lbAltMerkezMEsafe.Location = New System.Drawing.Point(7, 67)
        Me.lbAltMerkezMEsafe.Name = "lbAltMerkezMEsafe"
        Me.lbAltMerkezMEsafe.Size = New System.Drawing.Size(62, 20)
        Me.lbAltMerkezMEsafe.TabIndex = 12
        Me.lbAltMerkezMEsafe.Text = "Mesafe"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 20)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Merkez Adı"
        '
        'tbAltMerkezSifre
        '
        Me.tbAltMerkezSifre.Location = New System.Drawing.Point(106, 138)
        Me.tbAltMerkezSifre.Name = "tbAltMerkezSifre"
        Me.tbAltMerkezSifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbAltMerkezSifre.Size = New System.Drawing.Size(163, 26)
        Me.tbAltMerkezSifre.TabIndex = 5
        '
        'tbAltMerkezKullaniciAdi
        '
        Me.tbAltMerkezKullaniciAdi.Location = New System.Drawing.Point(106, 100)
        Me.tbAltMerkezKullaniciAdi.Name = "tbAltMerkezKullaniciAdi"
        Me.tbAltMerkezKullaniciAdi.Size = New System.Drawing.Size(163, 26)
        Me.tbAltMerkezKullaniciAdi.TabIndex = 6
        '
        'tbAltMerkezMesafe
        '
        Me.tbAltMerkezMesafe.Location = New System.Drawing.Point(106, 64)
        Me.tbAltMerkezMesafe.Name = "tbAltMerkezMesafe"
        Me.tbAltMerkezMesafe.Size = New System.Drawing.Size(163, 26)
        Me.tbAltMerkezMesafe.TabIndex = 7
        '
        'tbAltMerkezAdi
        '
        Me.tbAltMerkezAdi.Location = New System.Drawing.Point(106, 28)
        Me.tbAltMerkezAdi.Name = "tbAltMerkezAdi"
        Me.tbAltMerkezAdi.Size = New System.Drawing.Size(163, 26)
        Me.tbAltMerkezAdi.TabIndex = 8
        '
        'btnEkle
        '
        Me.btnEkle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnEkle.Location = New System.Drawing.Point(10, 176)
        Me.btnEkle.Name = "btnEkle"
        Me.btnEkle.Size = New System.Drawing.Size(259, 37)
        Me.btnEkle.TabIndex = 9
        Me.btnEkle.Text = "Merkez Ekle"
        Me.btnEkle.UseVisualStyleBackColor = False
        '
        'btnMerkeziSil
        '
        Me.btnMerkeziSil.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMerkeziSil.Location = New System.Drawing.Point(10, 262)
        Me.btnMerkeziSil.Name = "btnMerkeziSil"
        Me.btnMerkeziSil.Size = New System.Drawing.Size(333, 40)
        Me.btnMerkeziSil.TabIndex = 7
        Me.btnMerkeziSil.Text = "Merkezi Sil"
        Me.btnMerkeziSil.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Üst Merkez Seçin:"
        '
        'tvMerkezler
        '
        Me.tvMerkezler.Location = New System.Drawing.Point(12, 37)
        Me.tvMerkezler.Name = "tvMerkezler"
        Me.tvMerkezler.Size = New System.Drawing.Size(331, 219)
        Me.tvMerkezler.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnAnaMerkezEkle)
        Me.TabPage1.Controls.Add(Me.flpMerkezler)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(634, 352)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Ana Merkez Ekle"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnAnaMerkezEkle
        '
        Me.btnAnaMerkezEkle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAnaMerkezEkle.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnAnaMerkezEkle.Location = New System.Drawing.Point(3, 292)
        Me.btnAnaMerkezEkle.Name = "btnAnaMerkezEkle"
        Me.btnAnaMerkezEkle.Size = New System.Drawing.Size(628, 57)
        Me.btnAnaMerkezEkle.TabIndex = 0
        Me.btnAnaMerkezEkle.Text = "Ana Merkez Ekle"
        Me.btnAnaMerkezEkle.UseVisualStyleBackColor = False
        '
        'flpMerkezler
        '
        Me.flpMerkezler.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.flpMerkezler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpMerkezler.Location = New System.Drawing.Point(3, 42)
        Me.flpMerkezler.Name = "flpMerkezler"
        Me.flpMerkezler.Size = New System.Drawing.Size(628, 307)
        Me.flpMerkezler.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.tbAnaMerkezAdi)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(628, 39)
        Me.Panel1.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Merkez Adı"
        '
        'tbAnaMerkezAdi
        '
        Me.tbAnaMerkezAdi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAnaMerkezAdi.Location = New System.Drawing.Point(117, 6)
        Me.tbAnaMerkezAdi.Name = "tbAnaMerkezAdi"
        Me.tbAnaMerkezAdi.Size = New System.Drawing.Size(245, 26)
        Me.tbAnaMerkezAdi.TabIndex = 1
        '
        'imagelist1
        '
        Me.imagelist1.ImageStream = CType(resources.GetObject("imagelist1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imagelist1.TransparentColor = System.Drawing.Color.Transparent
        Me.imagelist1.Images.SetKeyName(0, "square_greenS.gif")
        Me.imagelist1.Images.SetKeyName(1, "ball_glass_yellowS.gif")
        Me.imagelist1.Images.SetKeyName(2, "ball_blueS.gif")
        '
        'TabPage6
        '
        Me.TabPage6.Location = New System.Drawing.Point(4, 29)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(634, 352)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Müşteri Listesi"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'dotnetKargoDataSet
        '
        Me.dotnetKargoDataSet.DataSetName = "dotnetKargoDataSet"
        Me.dotnetKargoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'musterilerBindingSource
        '
        Me.musterilerBindingSource.DataMember = "musteriler"
        Me.musterilerBindingSource.DataSource = Me.dotnetKargoDataSet
        '
        'musterilerTableAdapter
        '
        Me.musterilerTableAdapter.ClearBeforeFill = True
        '
        'Admin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(642, 385)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Admin"
        Me.Text = "Yönetim Paneli"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dotnetKargoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.musterilerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents tbAnaMerkezAdi As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents tvMerkezler As System.Windows.Forms.TreeView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents imagelist1 As System.Windows.Forms.ImageList
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tvSubeler As System.Windows.Forms.TreeView
    Friend WithEvents tbSubeAdi As System.Windows.Forms.TextBox
    Friend WithEvents tbSubeEkle As System.Windows.Forms.Button
    Friend WithEvents btnSubeSec As System.Windows.Forms.Button
    Friend WithEvents btnKargoRotaIslemleri As System.Windows.Forms.Button
    Friend WithEvents lbSubelerdekiAraclariGoster As System.Windows.Forms.LinkLabel
    Friend WithEvents flpMerkezler As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnAnaMerkezEkle As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbMesafe As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tbSifre As System.Windows.Forms.TextBox
    Friend WithEvents tbKullaniciAdi As System.Windows.Forms.TextBox
    Friend WithEvents btnSil As System.Windows.Forms.Button
    Friend WithEvents btnMerkeziSil As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbAltMerkezMEsafe As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbAltMerkezSifre As System.Windows.Forms.TextBox
    Friend WithEvents tbAltMerkezKullaniciAdi As System.Windows.Forms.TextBox
    Friend WithEvents tbAltMerkezMesafe As System.Windows.Forms.TextBox
    Friend WithEvents tbAltMerkezAdi As System.Windows.Forms.TextBox
    Friend WithEvents btnEkle As System.Windows.Forms.Button
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents musterilerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents dotnetKargoDataSet As Global.dotnetKargoClient.dotnetKargoDataSet
    Friend WithEvents musterilerTableAdapter As Global.dotnetKargoClient.dotnetKargoDataSetTableAdapters.musterilerTableAdapter
End Class
