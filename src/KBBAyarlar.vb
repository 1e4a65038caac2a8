''' <summary>
''' Edits the milk stock code. Load shows KBBSettings.SutStokKodu, and Kaydet stores the box's text
''' and closes with OK.
''' </summary>
Public Class KBBAyarlar
    Private Sub KBBAyarlar_Load(sender As Object, e As EventArgs) Handles Me.Load
        txtStokKodu.Text = KBBSettings.SutStokKodu
    End Sub

    Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
        KBBSettings.SutStokKodu = txtStokKodu.Text
        DialogResult = DialogResult.OK
    End Sub
End Class
