' Connects to Dia, fills linked company, period, branch and warehouse choices, reads an .xls sheet
' into an XLSReader and lets the user mark rows to send to Dia. The connection starts once after
' Load, and the toolbar can repeat it. Choosing a company fills the period and branch lists, and
' the branch list then drives the warehouse list. The period, branch and warehouse choices are
' remembered per company in KBBSettings. Reading a file replaces _reader and binds the grid to its
' table. Grid ticks are pushed back to the reader through SetAktar, and the process button sends
' the marked rows with the chosen date.
Imports System.Data.OleDb
Imports System.IO
Imports DevExpress.XtraEditors
Imports DiaClass

Public Class KKBMustahsilMakbuzu
    ''' <summary>
    ''' Stays Nothing until the first file read gets as far as creating a reader, and each later
    ''' read replaces it. The process button checks for Nothing, and grid edits of Aktar call into
    ''' it.
    ''' </summary>
    Private _reader As XLSReader

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        PopupControlContainer1.HidePopup()
    End Sub


    Private Sub KKBMustahsilMakbuzu_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closing this form ends the whole application, not just this window.
        Application.Exit()
        Application.ExitThread()
    End Sub

    Private Sub KKBMustahsilMakbuzu_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Defaults the processing date to today; this value is what the process button passes to
        ' Diaisle.
        BarEditItem2.EditValue = DateTime.Now
        ' Connecting from the first timer tick instead of in Load lets the form show before the
        ' blocking Dia calls. The tick disables the timer, so the connection runs only once from
        ' here.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        DiaConnect()
    End Sub

    Private Sub BarLargeButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarLargeButtonItem7.ItemClick
        DiaConnect()
    End Sub

    Public Sub DiaConnect()
        progresspanel.Visible = True
        progresslabel.Text = "Dia Bağlantısı Yapılıyor..."
        ' Baglan signals success with the string "ok"; any other string is shown to the user as
        ' the Dia error message.
        Dim baglan As String = Class1.Baglan(KBBSettings.DiaApikey, KBBSettings.DiaUser, KBBSettings.DiaPassword,
            KBBSettings.DiaSunucu)
        If baglan = "ok" Then
            ' The suffix is removed before it is appended, so reconnecting several times leaves it
            ' in the title only once.
            Me.Text = Me.Text.Replace(" (Dia Bağlantısı Yapıldı)", "") & " (Dia Bağlantısı Yapıldı)"
            firmayukle()
        Else
            progresspanel.Visible = False
            MessageBox.Show("DiaMesaj-->" & baglan)
        End If
    End Sub

    Public Sub firmayukle()
        ' DoEvents lets the progress panel repaint before the blocking GetFirma call.
        Application.DoEvents()
        progresspanel.Visible = True
        progresslabel.Text = "Data Yükleniyor..."
        firmacombo.Properties.Items.Clear()
        ' On "ok", Class1.firmaAdlari holds entries of the form "value-->text". Each entry must
        ' contain "-->", because index 1 is read from the split.
        Dim firmaadlari = Class1.GetFirma

        If firmaadlari = "ok" Then
            ' The maximum equals the item count and sayac rises by one per item, so the bar is
            ' full on the last item.
            ProgressBarControl1.Properties.Maximum = Class1.firmaAdlari.Count
            Dim sayac As Integer = 0
            For Each itm As String In Class1.firmaAdlari
                Application.DoEvents()
                sayac += 1
                firmacombo.Properties.Items.Add(
                    New Controls.ImageComboBoxItem(Split(itm, "-->")(1), Split(itm, "-->")(0)))
                ProgressBarControl1.EditValue = sayac
            Next
        Else
            MessageBox.Show("DiaMesaj-->" & firmaadlari)
        End If

        ' Runs on both the success and the failure path, so the panel is always hidden and the bar
        ' reset.
        progresspanel.Visible = False
        progresslabel.Text = ""
        ProgressBarControl1.EditValue = 0
    End Sub

    Private Sub firmacombo_Closed(sender As Object, e As Controls.ClosedEventArgs) Handles firmacombo.Closed

        'Dönemcombo
        donemcombo.Properties.Items.Clear()
        ' The lists are fetched by the company's display text, but the remembered choices below
        ' are keyed by its EditValue.
        Dim Donemler = Class1.GetDonem(firmacombo.Text)
        If Donemler = "ok" Then
            For Each itm As String In Class1.firmaDonemAdlari
                Application.DoEvents()
                donemcombo.Properties.Items.Add(
                    New Controls.ImageComboBoxItem(Split(itm, "-->")(1), Split(itm, "-->")(0)))
            Next
            ' Restores the period last saved for this company, either by donemcombo_Closed or by
            ' the file read.
            donemcombo.EditValue = KBBSettings.Donemselect(firmacombo.EditValue)
        Else
            MessageBox.Show("DiaMesaj-->" & Donemler)
            ' Leaving here skips the branch and warehouse reload, so those combos keep whatever
            ' items they already had.
            Exit Sub
        End If

        'subecombo
        subecombo.Properties.Items.Clear()
        ' The branch list is filled and its saved value restored first, because depoyukle reads
        ' subecombo.EditValue to pick the warehouses.
        Dim subeler = Class1.GetSube(firmacombo.Text)
        If subeler = "ok" Then
            For Each itm As String In Class1.subeler
                Application.DoEvents()
                subecombo.Properties.Items.Add(
                    New Controls.ImageComboBoxItem(Split(itm, "-->")(1), Split(itm, "-->")(0)))
            Next
            subecombo.EditValue = KBBSettings.Subeselect(firmacombo.EditValue)
        Else
            MessageBox.Show("DiaMesaj-->" & subeler)
            Exit Sub
        End If
        'depoyukle
        depoyukle()
    End Sub

    Private Sub donemcombo_Closed(sender As Object, e As Controls.ClosedEventArgs) Handles donemcombo.Closed
        ' Saves the period as soon as it is picked, so reopening the same company restores it even
        ' before a file is read.
        KBBSettings.Donemselect(firmacombo.EditValue) = donemcombo.EditValue
    End Sub

  
    Private Sub subecombo_Closed(sender As Object, e As Controls.ClosedEventArgs) Handles subecombo.Closed
        ' A new branch means a different warehouse list, so the warehouses are reloaded.
        depoyukle()
    End Sub

    Public Sub depoyukle()
        'depocombo
        depocombo.Properties.Items.Clear()
        ' Warehouses depend on both the company text and the selected branch value.
        Dim depolar = Class1.GetDepo(firmacombo.Text, subecombo.EditValue)
        If depolar = "ok" Then
            For Each itm As String In Class1.depolar
                Application.DoEvents()
                depocombo.Properties.Items.Add(
                    New Controls.ImageComboBoxItem(Split(itm, "-->")(1), Split(itm, "-->")(0)))
            Next
            ' The saved warehouse is keyed only by company, so the same value is tried whichever
            ' branch is chosen.
            depocombo.EditValue = KBBSettings.Deposelect(firmacombo.EditValue)
        Else
            MessageBox.Show("DiaMesaj-->" & depolar)
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Handler for the reader's ProgressBarValue event; Maximum is set before the value so the
    ''' value fits the new range.
    ''' </summary>
    Public Sub ProgressBarValue(value As Integer, maxvalue As Integer)
        ProgressBarControl1.Properties.Maximum = maxvalue
        ProgressBarControl1.EditValue = value
    End Sub

    Private Sub excelokubutton_Click(sender As Object, e As EventArgs) Handles excelokubutton.Click
        'bilgiler seçiliyor mu kontrol ediliyor
        If firmacombo.SelectedIndex = -1 Or donemcombo.SelectedIndex = -1 Then
            ' Only company and period are required; an empty branch or warehouse is still stored
            ' below.
            XtraMessageBox.Show("Firma Dönem Seçilmelidir", "Dikkat", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        Else
            PopupControlContainer1.HidePopup()
            ProgressBarControl1.EditValue = 0
            ' Each selection is stored twice: per company for restoring the combos, and as the
            ' current Dia target used by the toolbar actions and later processing.
            KBBSettings.Donemselect(firmacombo.EditValue) = donemcombo.EditValue
            KBBSettings.Subeselect(firmacombo.EditValue) = subecombo.EditValue
            KBBSettings.Deposelect(firmacombo.EditValue) = depocombo.EditValue
            KBBSettings.DiaFirmaNo = firmacombo.EditValue
            KBBSettings.DiaDonemNo = donemcombo.EditValue
            KBBSettings.DiaSube = subecombo.EditValue
            KBBSettings.DiaDepo = depocombo.EditValue

            'Excell Seçiliyor
            Dim ofd As New OpenFileDialog
            ' Only .xls is offered, matching the Jet 4.0 provider with Excel 8.0 properties used
            ' below.
            ofd.Filter = "Excel Dosyası |*.xls"

            ' Cancelling here leaves the previous reader and grid in place, although the settings
            ' above are already saved.
            If ofd.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            Try
                Dim adr As String = String.Format(
                    "Provider=Microsoft.Jet.OleDb.4.0;Data Source={0};Extended Properties=Excel 8.0;", ofd.FileName)
                Using baglanti As New OleDbConnection(adr)
                    baglanti.Open()
                    Using komut As New OleDbCommand()
                        komut.Connection = baglanti
                        ' The workbook must contain a sheet named sutTesvik; otherwise the query
                        ' throws and the Catch block shows the message.
                        komut.CommandText = "SELECT * FROM [sutTesvik$]"
                        Using adaptor As New OleDbDataAdapter(komut)
                            Dim dt As New DataTable
                            adaptor.Fill(dt)

                            progresspanel.Visible = True
                            progresslabel.Text = "Data Yükleniyor..."
                            ' A new reader is created for each file, and the progress handler is
                            ' attached to that instance before DataOku raises progress.
                            _reader = New XLSReader()
                            AddHandler _reader.ProgressBarValue, AddressOf ProgressBarValue
                            _reader.DataOku(dt)

                            progresslabel.Text = ""
                            progresspanel.Visible = False
                            ProgressBarControl1.EditValue = 0

                            ' The Aktar, ARP_CODE and Sira columns used by the grid handlers below
                            ' come from this table.
                            GridControl1.DataSource = _reader.GetDataTable()
                            If _reader.NotAllowedRowsCount > 0 Then
                                XtraMessageBox.Show(
                                    _reader.NotAllowedRowsCount.ToString() & " adet Cari Kodu olmayan satır bulunmaktadır." &
                                    Environment.NewLine &
                                    "Bu satırlar aktarılamayacaktır.", "Bilgi", MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                            End If
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                XtraMessageBox.Show(ex.Message)
                Exit Sub
            End Try
            Me.Cursor = Cursors.Default
            PopupControlContainer1.HidePopup()
        End If
    End Sub


    Private Sub BarLargeButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarLargeButtonItem2.ItemClick
        Dim frm As New KBBAyarlar

        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub BarLargeButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarLargeButtonItem3.ItemClick
        Dim gelen = Class1.GetMustahsilSablonNO(KBBSettings.DiaFirmaNo, KBBSettings.DiaDonemNo)
        MessageBox.Show(gelen)
    End Sub


    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        If e.Column.FieldName = "Aktar" Then
            ' Ticking a row without a cari code is undone. Setting False fires this handler again
            ' with False, which reaches the Else branch and passes False to SetAktar.
            If e.Value And GridView1.GetRowCellValue(e.RowHandle, "ARP_CODE") = "" Then
                GridView1.SetRowCellValue(e.RowHandle, "Aktar", False)
                XtraMessageBox.Show("Bu satırda Cari Kod olmadığı için aktarım yapılamaz.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                ' The reader is told which row by its Sira value, not by the grid row handle, so
                ' sorting or filtering the grid does not change the target.
                _reader.SetAktar(e.Value, GridView1.GetRowCellValue(e.RowHandle, "Sira"))
            End If

        End If


    End Sub

    Private Sub GridView1_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle
        ' Red marks the rows without a cari code, the same rows counted in NotAllowedRowsCount.
        If GridView1.GetRowCellValue(e.RowHandle, "ARP_CODE") = "" Then
            e.Appearance.ForeColor = Color.Red
        End If
    End Sub

    Private Sub GridView1_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanging
        ' For rows without a code, the editor is closed and the row committed at once.
        If GridView1.GetRowCellValue(e.RowHandle, "ARP_CODE") = "" Then
            GridView1.CloseEditor()
            GridView1.UpdateCurrentRow()
        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles _
        BarButtonItem1.ItemClick
        ' Each SetRowCellValue raises CellValueChanged, so every row with a code is also marked in
        ' the reader through SetAktar.
        For r = 0 To GridView1.DataRowCount - 1
            If GridView1.GetRowCellValue(r, "ARP_CODE") <> "" Then
                GridView1.SetRowCellValue(r, "Aktar", True)
            End If
        Next
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles _
        BarButtonItem2.ItemClick
        For r = 0 To GridView1.DataRowCount - 1
            ' Rows without a code are included too; for them the handler simply sends False to
            ' SetAktar.
            GridView1.SetRowCellValue(r, "Aktar", False)
        Next
    End Sub

    Private Sub GridView1_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) _
        Handles GridView1.RowClick
        If e.Button = MouseButtons.Right Then
            ' e.Location is relative to the grid, so it is converted to screen coordinates for the
            ' popup.
            PopupMenu1.ShowPopup(GridControl1.PointToScreen(e.Location))
        End If
    End Sub

    Private Sub BarLargeButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles _
        BarLargeButtonItem4.ItemClick
        Dim frm As New DiaUserForm

        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub BarLargeButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles _
        BarLargeButtonItem5.ItemClick
        ' Processing needs a reader, which exists only after a file has been read.
        If _reader Is Nothing Then
            XtraMessageBox.Show("Önce Excel dosyası okunmalıdır.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim hata As String = ""
        ' Diaisle returns an empty string on success; any other text is shown in HataForm as the
        ' error list.
        hata = _reader.Diaisle(BarEditItem2.EditValue)
        If hata <> "" Then
            Dim frm As New HataForm
            frm.MemoEdit1.Text = hata
            frm.ShowDialog()
            frm.Dispose()
            Me.Cursor = Cursors.Default
        Else
            Me.Cursor = Cursors.Default
            XtraMessageBox.Show("Fişler İşlendi", "Tamam", MessageBoxButtons.OK, MessageBoxIcon.None)
        End If
    End Sub

    Private Sub BarLargeButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles _
        BarLargeButtonItem6.ItemClick
        Dim fat = Class1.GetFatura(1, KBBSettings.DiaFirmaNo, KBBSettings.DiaDonemNo)
        ' Each call writes the raw result for the stored company and period to a file in the
        ' startup folder, replacing it on every click.
        File.WriteAllText(Application.StartupPath & "\Fatura.txt", fat)


        Dim stk = Class1.stokkart_listele(KBBSettings.DiaFirmaNo, KBBSettings.DiaDonemNo)
        File.WriteAllText(Application.StartupPath & "\stokkartlari.txt", stk)

        Dim stkbr = Class1.stokkart_birimleri_listele(KBBSettings.DiaFirmaNo, KBBSettings.DiaDonemNo)
        File.WriteAllText(Application.StartupPath & "\stokkart_birimleri.txt", stkbr)
    End Sub



    Private Sub subecombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles subecombo.SelectedIndexChanged

    End Sub
End Class
