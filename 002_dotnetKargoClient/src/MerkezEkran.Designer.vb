<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MerkezEkran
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MerkezEkran))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnAractanIndir = New System.Windows.Forms.Button()
        Me.dgvIndirilecekKargolar = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbMerkezAdi = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnKargoGonder = New System.Windows.Forms.Button()
        Me.dgvGonderilecekKargolar = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbMerkezAdi2 = New System.Windows.Forms.Label()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgvIndirilecekKargolar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgvGonderilecekKargolar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(604, 426)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.btnAractanIndir)
        Me.TabPage1.Controls.Add(Me.dgvIndirilecekKargolar)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.lbMerkezAdi)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(596, 393)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "İndirilecek Kargolar"
        '
        'btnAractanIndir
        '
        Me.btnAractanIndir.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAractanIndir.Location = New System.Drawing.Point(3, 332)
        Me.btnAractanIndir.Name = "btnAractanIndir"
        Me.btnAractanIndir.Size = New System.Drawing.Size(218, 36)
        Me.btnAractanIndir.TabIndex = 3
        Me.btnAractanIndir.Text = "Seçili Ürünü Araçtan İndir"
        Me.btnAractanIndir.UseVisualStyleBackColor = False
        '
        'dgvIndirilecekKargolar
        '
        Me.dgvIndirilecekKargolar.AllowUserToAddRows = False
        Me.dgvIndirilecekKargolar.AllowUserToDeleteRows = False
        Me.dgvIndirilecekKargolar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvIndirilecekKargolar.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvIndirilecekKargolar.Location = New System.Drawing.Point(3, 72)
        Me.dgvIndirilecekKargolar.Name = "dgvIndirilecekKargolar"
        Me.dgvIndirilecekKargolar.ReadOnly = True
        Me.dgvIndirilecekKargolar.Size = New System.Drawing.Size(590, 254)
        Me.dgvIndirilecekKargolar.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(3, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(811, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'lbMerkezAdi
        '
        Me.lbMerkezAdi.AutoSize = True
        Me.lbMerkezAdi.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbMerkezAdi.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbMerkezAdi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbMerkezAdi.Location = New System.Drawing.Point(3, 3)
        Me.lbMerkezAdi.Name = "lbMerkezAdi"
        Me.lbMerkezAdi.Size = New System.Drawing.Size(86, 29)
        Me.lbMerkezAdi.TabIndex = 2
        Me.lbMerkezAdi.Text = "Label2"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.btnKargoGonder)
        Me.TabPage2.Controls.Add(Me.dgvGonderilecekKargolar)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.lbMerkezAdi2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(596, 393)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Gönderilecek Kargolar"
        '
        'btnKargoGonder
        '
        Me.btnKargoGonder.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnKargoGonder.Location = New System.Drawing.Point(3, 340)
        Me.btnKargoGonder.Name = "btnKargoGonder"
        Me.btnKargoGonder.Size = New System.Drawing.Size(320, 36)
        Me.btnKargoGonder.TabIndex = 7
        Me.btnKargoGonder.Text = "Seçili Ürünü İlgili Merkezin Aracına Yükle"
        Me.btnKargoGonder.UseVisualStyleBackColor = False
        '
        'dgvGonderilecekKargolar
        '
        Me.dgvGonderilecekKargolar.AllowUserToAddRows = False
        Me.dgvGonderilecekKargolar.AllowUserToDeleteRows = False
        Me.dgvGonderilecekKargolar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvGonderilecekKargolar.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvGonderilecekKargolar.Location = New System.Drawing.Point(3, 72)
        Me.dgvGonderilecekKargolar.Name = "dgvGonderilecekKargolar"
        Me.dgvGonderilecekKargolar.ReadOnly = True
        Me.dgvGonderilecekKargolar.Size = New System.Drawing.Size(590, 254)
        Me.dgvGonderilecekKargolar.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Location = New System.Drawing.Point(3, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(580, 40)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Diğer şube ve merkezlerden bu merkeze getirilen kargoları aşağıda görüyorsunuz." &
    vbCrLf & "Bu ekran üzerinden ilgili merkezlere, şubelere mal gönderiminde bulunabilirsi" &
    "niz. "
        '
        'lbMerkezAdi2
        '
        Me.lbMerkezAdi2.AutoSize = True
        Me.lbMerkezAdi2.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbMerkezAdi2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbMerkezAdi2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbMerkezAdi2.Location = New System.Drawing.Point(3, 3)
        Me.lbMerkezAdi2.Name = "lbMerkezAdi2"
        Me.lbMerkezAdi2.Size = New System.Drawing.Size(86, 29)
        Me.lbMerkezAdi2.TabIndex = 6
        Me.lbMerkezAdi2.Text = "Label2"
        '
        'MerkezEkran
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(604, 426)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MerkezEkran"
        Me.Text = "MerkezEkran"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.dgvIndirilecekKargolar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.dgvGonderilecekKargolar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents dgvIndirilecekKargolar As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lbMerkezAdi As System.Windows.Forms.Label
    Friend WithEvents btnAractanIndir As System.Windows.Forms.Button
    Friend WithEvents btnKargoGonder As System.Windows.Forms.Button
    Friend WithEvents dgvGonderilecekKargolar As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbMerkezAdi2 As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
