<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubelerdekiAraclar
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbSubeler = New System.Windows.Forms.ListBox()
        Me.lbSubedekiAraclar = New System.Windows.Forms.ListBox()
        Me.lbMusaitAraclar = New System.Windows.Forms.ListBox()
        Me.lbAracYok = New System.Windows.Forms.Label()
        Me.btnAraciSubeyeEkle = New System.Windows.Forms.Button()
        Me.btnSubedenAracCek = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Şube Seçin"
        '
        'lbSubeler
        '
        Me.lbSubeler.FormattingEnabled = True
        Me.lbSubeler.Location = New System.Drawing.Point(12, 34)
        Me.lbSubeler.Name = "lbSubeler"
        Me.lbSubeler.Size = New System.Drawing.Size(165, 342)
        Me.lbSubeler.TabIndex = 1
        '
        'lbSubedekiAraclar
        '
        Me.lbSubedekiAraclar.FormattingEnabled = True
        Me.lbSubedekiAraclar.Location = New System.Drawing.Point(183, 53)
        Me.lbSubedekiAraclar.Name = "lbSubedekiAraclar"
        Me.lbSubedekiAraclar.Size = New System.Drawing.Size(404, 95)
        Me.lbSubedekiAraclar.TabIndex = 2
        '
        'lbMusaitAraclar
        '
        Me.lbMusaitAraclar.FormattingEnabled = True
        Me.lbMusaitAraclar.Location = New System.Drawing.Point(183, 246)
        Me.lbMusaitAraclar.Name = "lbMusaitAraclar"
        Me.lbMusaitAraclar.Size = New System.Drawing.Size(404, 95)
        Me.lbMusaitAraclar.TabIndex = 2
        '
        'lbAracYok
        '
        Me.lbAracYok.AutoSize = True
        Me.lbAracYok.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbAracYok.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbAracYok.Location = New System.Drawing.Point(181, 53)
        Me.lbAracYok.Name = "lbAracYok"
        Me.lbAracYok.Size = New System.Drawing.Size(326, 24)
        Me.lbAracYok.TabIndex = 3
        Me.lbAracYok.Text = "Henüz bu şubeye araç atanmamış"
        Me.lbAracYok.Visible = False
        '
        'btnAraciSubeyeEkle
        '
        Me.btnAraciSubeyeEkle.Location = New System.Drawing.Point(183, 348)
        Me.btnAraciSubeyeEkle.Name = "btnAraciSubeyeEkle"
        Me.btnAraciSubeyeEkle.Size = New System.Drawing.Size(404, 23)
        Me.btnAraciSubeyeEkle.TabIndex = 4
        Me.btnAraciSubeyeEkle.Text = "Seçilen Aracı Şubeye Ata"
        Me.btnAraciSubeyeEkle.UseVisualStyleBackColor = True
        '
        'btnSubedenAracCek
        '
        Me.btnSubedenAracCek.Location = New System.Drawing.Point(184, 155)
        Me.btnSubedenAracCek.Name = "btnSubedenAracCek"
        Me.btnSubedenAracCek.Size = New System.Drawing.Size(403, 23)
        Me.btnSubedenAracCek.TabIndex = 5
        Me.btnSubedenAracCek.Text = "Seçilen Aracı Şubeden Çek"
        Me.btnSubedenAracCek.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(182, 229)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Musait Araçlar:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(182, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Şubedeki Araçlar:"
        '
        'SubelerdekiAraclar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(599, 394)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnSubedenAracCek)
        Me.Controls.Add(Me.btnAraciSubeyeEkle)
        Me.Controls.Add(Me.lbAracYok)
        Me.Controls.Add(Me.lbMusaitAraclar)
        Me.Controls.Add(Me.lbSubedekiAraclar)
        Me.Controls.Add(Me.lbSubeler)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SubelerdekiAraclar"
        Me.Text = "SubelerdekiAraclar"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbSubeler As System.Windows.Forms.ListBox
    Friend WithEvents lbSubedekiAraclar As System.Windows.Forms.ListBox
    Friend WithEvents lbMusaitAraclar As System.Windows.Forms.ListBox
    Friend WithEvents lbAracYok As System.Windows.Forms.Label
    Friend WithEvents btnAraciSubeyeEkle As System.Windows.Forms.Button
    Friend WithEvents btnSubedenAracCek As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
