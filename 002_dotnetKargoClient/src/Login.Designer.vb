<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login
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
        Me.tbKullaniciAdi = New System.Windows.Forms.TextBox()
        Me.btnGiris = New System.Windows.Forms.Button()
        Me.tbSifre = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'tbKullaniciAdi
        '
        Me.tbKullaniciAdi.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tbKullaniciAdi.Location = New System.Drawing.Point(12, 12)
        Me.tbKullaniciAdi.Name = "tbKullaniciAdi"
        Me.tbKullaniciAdi.Size = New System.Drawing.Size(334, 31)
        Me.tbKullaniciAdi.TabIndex = 1
        Me.tbKullaniciAdi.Text = "Kullanıcı Adı"
        '
        'btnGiris
        '
        Me.btnGiris.Location = New System.Drawing.Point(12, 86)
        Me.btnGiris.Name = "btnGiris"
        Me.btnGiris.Size = New System.Drawing.Size(334, 44)
        Me.btnGiris.TabIndex = 3
        Me.btnGiris.Text = "Giriş"
        Me.btnGiris.UseVisualStyleBackColor = True
        '
        'tbSifre
        '
        Me.tbSifre.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tbSifre.Location = New System.Drawing.Point(12, 49)
        Me.tbSifre.Name = "tbSifre"
        Me.tbSifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbSifre.Size = New System.Drawing.Size(334, 31)
        Me.tbSifre.TabIndex = 2
        Me.tbSifre.Text = "Şifre"
        '
        'Login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(361, 140)
        Me.Controls.Add(Me.btnGiris)
        Me.Controls.Add(Me.tbSifre)
        Me.Controls.Add(Me.tbKullaniciAdi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Login"
        Me.Text = "Login"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbKullaniciAdi As System.Windows.Forms.TextBox
    Friend WithEvents btnGiris As System.Windows.Forms.Button
    Friend WithEvents tbSifre As System.Windows.Forms.TextBox

End Class
