' A stand-in for the DİA web-service server, which cannot be had here: answers DİA's JSON web service v3
' calls that DiaClass makes, from the data in DiaServer.json.
Public Module Server
    ''' <summary>The data file: the user, the firms, and one list per list service.</summary>
    Public Veri As JObject
    ''' <summary>The receipts added by scf_fatura_ekle, by key.</summary>
    Public ReadOnly Faturalar As New Dictionary(Of Long, JObject)
    Private ReadOnly Oturumlar As New HashSet(Of String)

    Sub Main(args As String())
        Dim port = If(args.Length > 0, CInt(args(0)), 8088)
        Start(port)
        Console.WriteLine("DİA stand-in listening on http://127.0.0.1:" & port & "/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Public Function Start(port As Integer) As HttpListener
        Veri = JObject.Parse(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DiaServer.json")))
        Dim dinleyici As New HttpListener()
        dinleyici.Prefixes.Add("http://127.0.0.1:" & port & "/")
        dinleyici.Start()
        Dim dongu As New Threading.Thread(
            Sub()
                Do While dinleyici.IsListening
                    Yanitla(dinleyici.GetContext())
                Loop
            End Sub) With {.IsBackground = True}
        dongu.Start()
        Return dinleyici
    End Function

    Private Sub Yanitla(baglam As HttpListenerContext)
        Dim cevap As JObject
        Try
            Using okuyucu As New IO.StreamReader(baglam.Request.InputStream, Text.Encoding.UTF8)
                Dim servis = JObject.Parse(okuyucu.ReadToEnd()).Properties().First()
                cevap = Isle(servis.Name, CType(servis.Value, JObject))
            End Using
        Catch ex As Exception
            cevap = Hata("500", ex.Message)
        End Try
        Dim bayt = Text.Encoding.UTF8.GetBytes(cevap.ToString())
        baglam.Response.ContentType = "application/json; charset=utf-8"
        baglam.Response.OutputStream.Write(bayt, 0, bayt.Length)
        baglam.Response.Close()
    End Sub

    Private Function Hata(kod As String, mesaj As String) As JObject
        Return New JObject From {{"code", kod}, {"msg", mesaj}}
    End Function

    Private Function Sonuc(deger As JToken) As JObject
        Return New JObject From {{"code", "200"}, {"msg", ""}, {"result", deger}}
    End Function

    Private Function Isle(servis As String, p As JObject) As JObject
        If servis = "login" Then
            Dim kullanici = Veri("kullanici")
            If CStr(p("username")) <> CStr(kullanici("username")) OrElse CStr(p("password")) <> CStr(kullanici("password")) OrElse
                CStr(p("params")?("apikey")) <> CStr(kullanici("apikey")) Then
                Return Hata("401", "Kullanıcı adı, şifre veya API anahtarı hatalı.")
            End If
            Dim sessionId = Guid.NewGuid().ToString("N")
            Oturumlar.Add(sessionId)
            Return New JObject From {{"code", "200"}, {"msg", sessionId}}
        End If
        If Not Oturumlar.Contains(CStr(p("session_id"))) Then Return Hata("401", "INVALID_SESSION")
        If servis = "sis_yetkili_firma_donem_sube_depo" Then Return Sonuc(Veri("firmalar"))

        Dim firma = Veri("firmalar").FirstOrDefault(Function(f) CStr(f("firmakodu")) = CStr(p("firma_kodu")))
        If firma Is Nothing OrElse Not firma("donemler").Any(Function(d) CStr(d("donemkodu")) = CStr(p("donem_kodu"))) Then
            Return Hata("404", "Firma veya dönem bulunamadı.")
        End If
        Select Case servis
            Case "scf_carikart_listele", "scf_stokkart_listele", "scf_stokkart_birimleri_listele", "rpr_tasarimlar_listele"
                Return Sonuc(New JArray(Veri(servis).Where(Function(kayit) Uyar(kayit, p("filters")))))
            Case "scf_fatura_ekle"
                Return FaturaEkle(p("kart"), firma)
            Case "scf_fatura_getir"
                Dim fatura As JObject = Nothing
                If Faturalar.TryGetValue(CLng(p("key")), fatura) Then Return Sonuc(fatura)
                Return Hata("404", "Kayıt bulunamadı")
        End Select
        Return Hata("404", "Bilinmeyen servis: " & servis)
    End Function

    ''' <summary>Whether the record passes every filter: "=", "!" (not equal) or no operator (contains).</summary>
    Private Function Uyar(kayit As JToken, filtreler As JToken) As Boolean
        For Each filtre In If(filtreler, New JArray())
            Dim deger = CStr(kayit(CStr(filtre("field")))), aranan = CStr(filtre("value"))
            Select Case CStr(filtre("operator"))
                Case "="
                    If deger <> aranan Then Return False
                Case "!"
                    If deger = aranan Then Return False
                Case ""
                    If deger Is Nothing OrElse Not deger.Contains(aranan) Then Return False
                Case Else
                    Throw New ArgumentException("Desteklenmeyen operatör: " & CStr(filtre("operator")))
            End Select
        Next
        Return True
    End Function

    ''' <summary>The one record of the list that matches every condition, or Nothing with the error in hataCevap.</summary>
    Private Function Bul(liste As String, kosullar As JObject, ByRef hataCevap As JObject) As JToken
        Dim uyanlar = Veri(liste).Where(Function(kayit) kosullar.Properties().All(Function(k) CStr(kayit(k.Name)) = CStr(k.Value))).ToList()
        If uyanlar.Count = 1 Then Return uyanlar(0)
        hataCevap = Hata("404", If(uyanlar.Count = 0, "Kayıt bulunamadı", "Kritere uygun birden fazla kayıt var!"))
        Return Nothing
    End Function

    Private Function FaturaEkle(kart As JObject, firma As JToken) As JObject
        Dim hataCevap As JObject = Nothing
        Dim cari = Bul("scf_carikart_listele", kart("_key_scf_carikart"), hataCevap)
        For Each kalem In kart("m_kalemler")
            Bul("scf_stokkart_listele", kalem("_key_kalemturu"), hataCevap)
        Next
        If hataCevap IsNot Nothing Then Return hataCevap
        Dim key = 1001L + Faturalar.Count
        Faturalar(key) = kart
        Console.WriteLine("scf_fatura_ekle: key {0}, firma {1}, cari {2}, {3} kalem", key, firma("firmakodu"), cari("carikartkodu"), kart("m_kalemler").Count())
        Return New JObject From {{"code", "200"}, {"msg", ""}, {"key", key}}
    End Function
End Module
