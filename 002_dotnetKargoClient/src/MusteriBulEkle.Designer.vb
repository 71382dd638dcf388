<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MusteriBulEkle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MusteriBulEkle))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.dgvKisiListesi = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnEkle = New System.Windows.Forms.Button()
        Me.tbAdres = New System.Windows.Forms.TextBox()
        Me.tbTelefon = New System.Windows.Forms.TextBox()
        Me.tbSoyad = New System.Windows.Forms.TextBox()
        Me.tbAd = New System.Windows.Forms.TextBox()
        Me.tbTC = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgvKisiListesi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(662, 403)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgvKisiListesi)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(654, 377)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Müşteri Listesi"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgvKisiListesi
        '
        Me.dgvKisiListesi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvKisiListesi.Location = New System.Drawing.Point(8, 6)
        Me.dgvKisiListesi.Name = "dgvKisiListesi"
        Me.dgvKisiListesi.Size = New System.Drawing.Size(638, 288)
        Me.dgvKisiListesi.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnEkle)
        Me.TabPage2.Controls.Add(Me.tbAdres)
        Me.TabPage2.Controls.Add(Me.tbTelefon)
        Me.TabPage2.Controls.Add(Me.tbSoyad)
        Me.TabPage2.Controls.Add(Me.tbAd)
        Me.TabPage2.Controls.Add(Me.tbTC)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(654, 377)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Müşteri Ekle"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnEkle
        '
        Me.btnEkle.Location = New System.Drawing.Point(71, 206)
        Me.btnEkle.Name = "btnEkle"
        Me.btnEkle.Size = New System.Drawing.Size(254, 23)
        Me.btnEkle.TabIndex = 2
        Me.btnEkle.Text = "Ekle"
        Me.btnEkle.UseVisualStyleBackColor = True
        '
        'tbAdres
        '
        Me.tbAdres.Location = New System.Drawing.Point(71, 120)
        Me.tbAdres.Multiline = True
        Me.tbAdres.Name = "tbAdres"
        Me.tbAdres.Size = New System.Drawing.Size(254, 80)
        Me.tbAdres.TabIndex = 1
        '
        'tbTelefon
        '
        Me.tbTelefon.Location = New System.Drawing.Point(71, 95)
        Me.tbTelefon.Name = "tbTelefon"
        Me.tbTelefon.Size = New System.Drawing.Size(254, 20)
        Me.tbTelefon.TabIndex = 1
        '
        'tbSoyad
        '
        Me.tbSoyad.Location = New System.Drawing.Point(71, 68)
        Me.tbSoyad.Name = "tbSoyad"
        Me.tbSoyad.Size = New System.Drawing.Size(254, 20)
        Me.tbSoyad.TabIndex = 1
        '
        'tbAd
        '
        Me.tbAd.Location = New System.Drawing.Point(71, 43)
        Me.tbAd.Name = "tbAd"
        Me.tbAd.Size = New System.Drawing.Size(254, 20)
        Me.tbAd.TabIndex = 1
        '
        'tbTC
        '
        Me.tbTC.Location = New System.Drawing.Point(71, 16)
        Me.tbTC.Name = "tbTC"
        Me.tbTC.Size = New System.Drawing.Size(254, 20)
        Me.tbTC.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Adres"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Telefon"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Soyad"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Ad"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "TC"
        '
        'MusteriBulEkle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(662, 403)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MusteriBulEkle"
        Me.Text = "MusteriBulEkle"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgvKisiListesi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents dgvKisiListesi As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnEkle As System.Windows.Forms.Button
    Friend WithEvents tbAdres As System.Windows.Forms.TextBox
    Friend WithEvents tbTelefon As System.Windows.Forms.TextBox
    Friend WithEvents tbSoyad As System.Windows.Forms.TextBox
    Friend WithEvents tbAd As System.Windows.Forms.TextBox
    Friend WithEvents tbTC As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
