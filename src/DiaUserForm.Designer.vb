<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DiaUserForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblSunucu = New System.Windows.Forms.Label()
        Me.txtSunucu = New System.Windows.Forms.TextBox()
        Me.lblKullanici = New System.Windows.Forms.Label()
        Me.txtKullanici = New System.Windows.Forms.TextBox()
        Me.lblSifre = New System.Windows.Forms.Label()
        Me.txtSifre = New System.Windows.Forms.TextBox()
        Me.lblApikey = New System.Windows.Forms.Label()
        Me.txtApikey = New System.Windows.Forms.TextBox()
        Me.btnKaydet = New DevExpress.XtraEditors.SimpleButton()
        Me.btnIptal = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblSunucu
        '
        Me.lblSunucu.Location = New System.Drawing.Point(12, 15)
        Me.lblSunucu.Size = New System.Drawing.Size(110, 20)
        Me.lblSunucu.Text = "Sunucu Adresi:"
        '
        'txtSunucu
        '
        Me.txtSunucu.Location = New System.Drawing.Point(128, 12)
        Me.txtSunucu.Name = "txtSunucu"
        Me.txtSunucu.Size = New System.Drawing.Size(300, 22)
        '
        'lblKullanici
        '
        Me.lblKullanici.Location = New System.Drawing.Point(12, 45)
        Me.lblKullanici.Size = New System.Drawing.Size(110, 20)
        Me.lblKullanici.Text = "Kullanıcı:"
        '
        'txtKullanici
        '
        Me.txtKullanici.Location = New System.Drawing.Point(128, 42)
        Me.txtKullanici.Name = "txtKullanici"
        Me.txtKullanici.Size = New System.Drawing.Size(300, 22)
        '
        'lblSifre
        '
        Me.lblSifre.Location = New System.Drawing.Point(12, 75)
        Me.lblSifre.Size = New System.Drawing.Size(110, 20)
        Me.lblSifre.Text = "Şifre:"
        '
        'txtSifre
        '
        Me.txtSifre.Location = New System.Drawing.Point(128, 72)
        Me.txtSifre.Name = "txtSifre"
        Me.txtSifre.Size = New System.Drawing.Size(300, 22)
        Me.txtSifre.UseSystemPasswordChar = True
        '
        'lblApikey
        '
        Me.lblApikey.Location = New System.Drawing.Point(12, 105)
        Me.lblApikey.Size = New System.Drawing.Size(110, 20)
        Me.lblApikey.Text = "API Anahtarı:"
        '
        'txtApikey
        '
        Me.txtApikey.Location = New System.Drawing.Point(128, 102)
        Me.txtApikey.Name = "txtApikey"
        Me.txtApikey.Size = New System.Drawing.Size(300, 22)
        '
        'btnKaydet
        '
        Me.btnKaydet.Location = New System.Drawing.Point(222, 140)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.Size = New System.Drawing.Size(100, 30)
        Me.btnKaydet.Text = "Kaydet"
        '
        'btnIptal
        '
        Me.btnIptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal.Location = New System.Drawing.Point(328, 140)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.Size = New System.Drawing.Size(100, 30)
        Me.btnIptal.Text = "İptal"
        '
        'DiaUserForm
        '
        Me.AcceptButton = Me.btnKaydet
        Me.CancelButton = Me.btnIptal
        Me.ClientSize = New System.Drawing.Size(444, 184)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblSunucu, Me.txtSunucu, Me.lblKullanici, Me.txtKullanici,
            Me.lblSifre, Me.txtSifre, Me.lblApikey, Me.txtApikey, Me.btnKaydet, Me.btnIptal})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "DiaUserForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dia Bağlantı Ayarları"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lblSunucu As Label
    Friend WithEvents txtSunucu As TextBox
    Friend WithEvents lblKullanici As Label
    Friend WithEvents txtKullanici As TextBox
    Friend WithEvents lblSifre As Label
    Friend WithEvents txtSifre As TextBox
    Friend WithEvents lblApikey As Label
    Friend WithEvents txtApikey As TextBox
    Friend WithEvents btnKaydet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnIptal As DevExpress.XtraEditors.SimpleButton
End Class
