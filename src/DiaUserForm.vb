''' <summary>
''' Edits the four DİA connection settings. Load copies server, user, password and API key from
''' KBBSettings into the boxes, and Kaydet writes them back and closes with OK.
''' </summary>
Public Class DiaUserForm
    Private Sub DiaUserForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        txtSunucu.Text = KBBSettings.DiaSunucu
        txtKullanici.Text = KBBSettings.DiaUser
        txtSifre.Text = KBBSettings.DiaPassword
        txtApikey.Text = KBBSettings.DiaApikey
    End Sub

    Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
        KBBSettings.DiaSunucu = txtSunucu.Text
        KBBSettings.DiaUser = txtKullanici.Text
        KBBSettings.DiaPassword = txtSifre.Text
        KBBSettings.DiaApikey = txtApikey.Text
        DialogResult = DialogResult.OK
    End Sub
End Class
