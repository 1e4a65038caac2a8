Imports System.Reflection
Imports DevExpress.XtraEditors

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The DİA stand-in the tests share, and the steps a user takes on the main form.</summary>
Friend Module Ortam
    Public ReadOnly Sunucu As String = Baslat()

    Private Function Baslat() As String
        Dim bos As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        bos.Start()
        Dim port = CType(bos.LocalEndpoint, Net.IPEndPoint).Port
        bos.Stop()
        DiaServer.Server.Start(port)
        Return "http://127.0.0.1:" & port
    End Function

    ''' <summary>Points the settings at the stand-in, with the given password.</summary>
    Public Sub Ayarla(Optional sifre As String = "ws123")
        KBBSettings.DiaSunucu = Sunucu
        KBBSettings.DiaUser = "ws"
        KBBSettings.DiaPassword = sifre
        KBBSettings.DiaApikey = "deneme-api-anahtari"
    End Sub

    ''' <summary>Pumps the form's messages until kosul holds.</summary>
    Public Sub Bekle(kosul As Func(Of Boolean))
        Dim sure = Stopwatch.StartNew()
        Do Until kosul()
            If sure.Elapsed.TotalSeconds > 30 Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Opens the main form as My.Application does and waits until it has connected by itself.</summary>
    Public Function FormAc() As KKBMustahsilMakbuzu
        Dim form = Global.AlsaTia.My.MyProject.Forms.KKBMustahsilMakbuzu
        form.Show()
        Bekle(Function() form.firmacombo.Properties.Items.Count > 0)
        Return form
    End Function

    ''' <summary>Chooses the item with that text, and the list closes.</summary>
    Public Sub Sec(combo As ImageComboBoxEdit, metin As String)
        combo.SelectedIndex = combo.FindStringExact(metin)
        combo.ClosePopup()
    End Sub

    Private Function Kontroller(ust As Control) As IEnumerable(Of Control)
        Return ust.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Kontroller(c)))
    End Function

    ''' <summary>
    ''' Runs eylem and answers the modal windows it opens: a message box is closed and its text returned, a
    ''' file dialog opens dosya, any other window goes to cevap.
    ''' </summary>
    Public Function Diyaloglar(eylem As Action, Optional dosya As String = Nothing, Optional cevap As Action(Of Form) = Nothing) As List(Of String)
        Dim mesajlar As New List(Of String)
        Dim zamanlayici As New Timer With {.Interval = 200}
        AddHandler zamanlayici.Tick,
            Sub()
                For Each pencere In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible).ToList()
                    Dim metin = pencere.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    Dim dosyaAdi = Kontroller(pencere).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                    If metin IsNot Nothing Then
                        mesajlar.Add(CStr(metin.GetValue(pencere)))
                        pencere.Close()
                    ElseIf dosyaAdi IsNot Nothing AndAlso dosya IsNot Nothing Then
                        dosyaAdi.Text = IO.Path.GetFullPath(dosya)
                        Kontroller(pencere).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
                    Else
                        cevap(pencere)
                    End If
                Next
            End Sub
        zamanlayici.Start()
        Try
            eylem()
            Application.DoEvents()
        Finally
            zamanlayici.Dispose()
        End Try
        Return mesajlar
    End Function

    ''' <summary>Clicks the toolbar button with that caption.</summary>
    Public Sub Tikla(form As KKBMustahsilMakbuzu, baslik As String)
        CType(form.barDockControlTop.Controls(0), ToolStrip).Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = baslik).PerformClick()
    End Sub

    ''' <summary>Chooses Alsa Süt's 2026 period, Merkez branch and warehouse, and reads the workbook with "Excell Oku".</summary>
    Public Function ExcelOku(form As KKBMustahsilMakbuzu, dosya As String) As List(Of String)
        Tikla(form, "Dosya Aç")
        Sec(form.firmacombo, "Alsa Süt A.Ş.")
        Sec(form.donemcombo, "2026")
        Sec(form.subecombo, "Merkez")
        Sec(form.depocombo, "Merkez Depo")
        Return Diyaloglar(AddressOf form.excelokubutton.PerformClick, dosya)
    End Function
End Module
