<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fisalici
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fisalici))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblad = New System.Windows.Forms.Label()
        Me.lbladres = New System.Windows.Forms.Label()
        Me.lblhedefsube = New System.Windows.Forms.Label()
        Me.lbltel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblkargoıd = New System.Windows.Forms.Label()
        Me.lblsoyad = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 33.0!)
        Me.Label2.Location = New System.Drawing.Point(72, 127)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 52)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Sn. "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 53.0!)
        Me.Label1.Location = New System.Drawing.Point(68, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 81)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "ALICI"
        '
        'lblad
        '
        Me.lblad.AutoSize = True
        Me.lblad.Font = New System.Drawing.Font("Microsoft Sans Serif", 33.0!)
        Me.lblad.Location = New System.Drawing.Point(189, 127)
        Me.lblad.Name = "lblad"
        Me.lblad.Size = New System.Drawing.Size(76, 52)
        Me.lblad.TabIndex = 4
        Me.lblad.Text = "Ad"
        '
        'lbladres
        '
        Me.lbladres.AutoSize = True
        Me.lbladres.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbladres.Location = New System.Drawing.Point(78, 210)
        Me.lbladres.Name = "lbladres"
        Me.lbladres.Size = New System.Drawing.Size(461, 20)
        Me.lbladres.TabIndex = 5
        Me.lbladres.Text = "Adres xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
        '
        'lblhedefsube
        '
        Me.lblhedefsube.AutoSize = True
        Me.lblhedefsube.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblhedefsube.Location = New System.Drawing.Point(81, 270)
        Me.lblhedefsube.Name = "lblhedefsube"
        Me.lblhedefsube.Size = New System.Drawing.Size(92, 20)
        Me.lblhedefsube.TabIndex = 6
        Me.lblhedefsube.Text = "Hedef şube"
        '
        'lbltel
        '
        Me.lbltel.AutoSize = True
        Me.lbltel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltel.Location = New System.Drawing.Point(81, 347)
        Me.lbltel.Name = "lbltel"
        Me.lbltel.Size = New System.Drawing.Size(159, 20)
        Me.lbltel.TabIndex = 7
        Me.lbltel.Text = "Telefon 05xx xxx xx xx"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Label7.Location = New System.Drawing.Point(77, 402)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(518, 17)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Dikkat:  Kolide herhangi bir hasar var ise yetkiliye tutanak hazırlatınız."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(81, 303)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 20)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Türkiye"
        '
        'lblkargoıd
        '
        Me.lblkargoıd.AutoSize = True
        Me.lblkargoıd.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblkargoıd.Location = New System.Drawing.Point(312, 455)
        Me.lblkargoıd.Name = "lblkargoıd"
        Me.lblkargoıd.Size = New System.Drawing.Size(114, 26)
        Me.lblkargoıd.TabIndex = 10
        Me.lblkargoıd.Text = "KARGOID"
        '
        'lblsoyad
        '
        Me.lblsoyad.AutoSize = True
        Me.lblsoyad.Font = New System.Drawing.Font("Microsoft Sans Serif", 33.0!)
        Me.lblsoyad.Location = New System.Drawing.Point(355, 127)
        Me.lblsoyad.Name = "lblsoyad"
        Me.lblsoyad.Size = New System.Drawing.Size(146, 52)
        Me.lblsoyad.TabIndex = 11
        Me.lblsoyad.Text = "Soyad"
        '
        'fisalici
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(775, 507)
        Me.Controls.Add(Me.lblsoyad)
        Me.Controls.Add(Me.lblkargoıd)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lbltel)
        Me.Controls.Add(Me.lblhedefsube)
        Me.Controls.Add(Me.lbladres)
        Me.Controls.Add(Me.lblad)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fisalici"
        Me.Text = "Form2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblad As System.Windows.Forms.Label
    Friend WithEvents lbladres As System.Windows.Forms.Label
    Friend WithEvents lblhedefsube As System.Windows.Forms.Label
    Friend WithEvents lbltel As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblkargoıd As System.Windows.Forms.Label
    Friend WithEvents lblsoyad As System.Windows.Forms.Label
End Class
