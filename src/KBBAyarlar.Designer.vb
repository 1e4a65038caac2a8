<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class KBBAyarlar
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblStokKodu = New System.Windows.Forms.Label()
        Me.txtStokKodu = New System.Windows.Forms.TextBox()
        Me.btnKaydet = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblStokKodu
        '
        Me.lblStokKodu.Location = New System.Drawing.Point(12, 15)
        Me.lblStokKodu.Size = New System.Drawing.Size(110, 20)
        Me.lblStokKodu.Text = "Süt Stok Kodu:"
        '
        'txtStokKodu
        '
        Me.txtStokKodu.Location = New System.Drawing.Point(128, 12)
        Me.txtStokKodu.Name = "txtStokKodu"
        Me.txtStokKodu.Size = New System.Drawing.Size(200, 22)
        '
        'btnKaydet
        '
        Me.btnKaydet.Location = New System.Drawing.Point(228, 50)
        Me.btnKaydet.Name = "btnKaydet"
        Me.btnKaydet.Size = New System.Drawing.Size(100, 30)
        Me.btnKaydet.Text = "Kaydet"
        '
        'KBBAyarlar
        '
        Me.AcceptButton = Me.btnKaydet
        Me.ClientSize = New System.Drawing.Size(344, 94)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblStokKodu, Me.txtStokKodu, Me.btnKaydet})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "KBBAyarlar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ayarlar"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lblStokKodu As Label
    Friend WithEvents txtStokKodu As TextBox
    Friend WithEvents btnKaydet As DevExpress.XtraEditors.SimpleButton
End Class
