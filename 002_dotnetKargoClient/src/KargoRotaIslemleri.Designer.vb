<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KargoRotaIslemleri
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KargoRotaIslemleri))
        Me.dgvKargoRotaIslemler = New System.Windows.Forms.DataGridView()
        Me.islemID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kargoID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kaynaksube = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hedefsube = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.islem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sira = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tarih = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kaynaksubeID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hedefsubeID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnYenile = New System.Windows.Forms.Button()
        CType(Me.dgvKargoRotaIslemler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvKargoRotaIslemler
        '
        Me.dgvKargoRotaIslemler.AllowUserToAddRows = False
        Me.dgvKargoRotaIslemler.AllowUserToDeleteRows = False
        Me.dgvKargoRotaIslemler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvKargoRotaIslemler.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.islemID, Me.kargoID, Me.kaynaksube, Me.hedefsube, Me.islem, Me.sira, Me.tarih, Me.kaynaksubeID, Me.hedefsubeID})
        Me.dgvKargoRotaIslemler.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvKargoRotaIslemler.Location = New System.Drawing.Point(0, 0)
        Me.dgvKargoRotaIslemler.Name = "dgvKargoRotaIslemler"
        Me.dgvKargoRotaIslemler.ReadOnly = True
        Me.dgvKargoRotaIslemler.Size = New System.Drawing.Size(691, 294)
        Me.dgvKargoRotaIslemler.TabIndex = 0
        '
        'islemID
        '
        Me.islemID.HeaderText = "islemID"
        Me.islemID.Name = "islemID"
        Me.islemID.ReadOnly = True
        Me.islemID.Width = 50
        '
        'kargoID
        '
        Me.kargoID.HeaderText = "kargoID"
        Me.kargoID.Name = "kargoID"
        Me.kargoID.ReadOnly = True
        Me.kargoID.Width = 50
        '
        'kaynaksube
        '
        Me.kaynaksube.HeaderText = "Kaynak Şube"
        Me.kaynaksube.Name = "kaynaksube"
        Me.kaynaksube.ReadOnly = True
        Me.kaynaksube.Width = 125
        '
        'hedefsube
        '
        Me.hedefsube.HeaderText = "Hedef Şube"
        Me.hedefsube.Name = "hedefsube"
        Me.hedefsube.ReadOnly = True
        Me.hedefsube.Width = 125
        '
        'islem
        '
        Me.islem.HeaderText = "İşlem"
        Me.islem.Name = "islem"
        Me.islem.ReadOnly = True
        Me.islem.Width = 150
        '
        'sira
        '
        Me.sira.HeaderText = "sira"
        Me.sira.Name = "sira"
        Me.sira.ReadOnly = True
        Me.sira.Width = 15
        '
        'tarih
        '
        Me.tarih.HeaderText = "tarih"
        Me.tarih.Name = "tarih"
        Me.tarih.ReadOnly = True
        Me.tarih.Width = 125
        '
        'kaynaksubeID
        '
        Me.kaynaksubeID.HeaderText = "kaynaksubeID"
        Me.kaynaksubeID.Name = "kaynaksubeID"
        Me.kaynaksubeID.ReadOnly = True
        '
        'hedefsubeID
        '
        Me.hedefsubeID.HeaderText = "hedefsubeID"
        Me.hedefsubeID.Name = "hedefsubeID"
        Me.hedefsubeID.ReadOnly = True
        '
        'btnYenile
        '
        Me.btnYenile.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnYenile.Location = New System.Drawing.Point(12, 300)
        Me.btnYenile.Name = "btnYenile"
        Me.btnYenile.Size = New System.Drawing.Size(121, 57)
        Me.btnYenile.TabIndex = 1
        Me.btnYenile.Text = "Yenile"
        Me.btnYenile.UseVisualStyleBackColor = True
        '
        'KargoRotaIslemleri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(691, 414)
        Me.Controls.Add(Me.btnYenile)
        Me.Controls.Add(Me.dgvKargoRotaIslemler)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "KargoRotaIslemleri"
        Me.Text = "KargoRotaIslemleri"
        CType(Me.dgvKargoRotaIslemler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvKargoRotaIslemler As System.Windows.Forms.DataGridView
    Friend WithEvents btnYenile As System.Windows.Forms.Button
    Friend WithEvents islemID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kargoID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kaynaksube As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hedefsube As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents islem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sira As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tarih As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kaynaksubeID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hedefsubeID As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
