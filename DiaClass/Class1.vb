''' <summary>
''' DİA's JSON web service v3. Every call returns "ok" or the text to show, and never throws. The lists
''' are "value-->text" items for the form's combos.
''' </summary>
Public Class Class1
    ''' <summary>The receipt type that scf_fatura_ekle records a müstahsil makbuzu under.</summary>
    Public Const MustahsilMakbuzuTuru As Integer = 9

    ''' <summary>
    ''' Shared across every caller and filled by GetFirma, GetDonem, GetSube and GetDepo as
    ''' "code--&gt;name" items. Each refill clears its list first, so a list holds only the last
    ''' firm's answer.
    ''' </summary>
    Public Shared firmaAdlari As New List(Of String)
    Public Shared firmaDonemAdlari As New List(Of String)
    Public Shared subeler As New List(Of String)
    Public Shared depolar As New List(Of String)

    ''' <summary>
    ''' Set only by Baglan, with trailing slashes removed; every request URL starts with it.
    ''' </summary>
    Private Shared _sunucu As String
    ''' <summary>
    ''' The login answer's msg, kept after a successful Baglan and sent as session_id in every later
    ''' body. A failed login leaves the previous value.
    ''' </summary>
    Private Shared _sessionId As String
    ''' <summary>GetFirma's answer: the firms with their periods, branches and warehouses.</summary>
    Private Shared _yetkiler As JArray

    ''' <summary>
    ''' Posts {servis: govde} as JSON to _sunucu &amp; "/api/v3/" &amp; modul &amp; "/json". For
    ''' example, login goes to the sis module. It returns "ok" when the answer's code is "200",
    ''' otherwise the answer's msg. Any exception, such as a network or JSON parse error, becomes
    ''' its message. On an exception cevap keeps whatever it held before.
    ''' </summary>
    Private Shared Function Cagir(modul As String, servis As String, govde As JObject, ByRef cevap As JObject) As String
        Try
            Using istemci As New WebClient With {.Encoding = Text.Encoding.UTF8}
                istemci.Headers(HttpRequestHeader.ContentType) = "application/json"
                cevap = JObject.Parse(istemci.UploadString(_sunucu & "/api/v3/" & modul & "/json",
                    New JObject(New JProperty(servis, govde)).ToString()))
            End Using
            Return If(CStr(cevap("code")) = "200", "ok", CStr(cevap("msg")))
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>The answer as text, or the message.</summary>
    Private Shared Function Metin(modul As String, servis As String, govde As JObject) As String
        Dim cevap As JObject = Nothing
        Dim sonuc = Cagir(modul, servis, govde, cevap)
        ' cevap is read only when the result is "ok", so the Nothing it may hold after an
        ' exception is never used.
        Return If(sonuc = "ok", cevap.ToString(), sonuc)
    End Function

    Private Shared Function Govde(firmaNo As Object, donemNo As Object, ParamArray alanlar() As JProperty) As JObject
        ' Val reads leading digits and gives 0 for "", so an unset firm or period goes out as 0. A
        ' combo item such as "12-->Merkez" goes out as 12.
        Dim sonuc As New JObject From {{"session_id", _sessionId}, {"firma_kodu", CInt(Val(firmaNo))}, {"donem_kodu", CInt(Val(donemNo))}}
        ' Extra names must differ from the three above, because JObject.Add throws on a name that
        ' is already present.
        For Each alan In alanlar
            sonuc.Add(alan)
        Next
        Return sonuc
    End Function

    Private Shared Function Filtre(alan As String, islem As String, deger As String) As JProperty
        ' The filter list holds exactly one condition. GetMustahsilSablonNO passes an empty
        ' operator.
        Return New JProperty("filters", New JArray(New JObject From {{"field", alan}, {"operator", islem}, {"value", deger}}))
    End Function

    Public Shared Function Baglan(apikey As String, user As String, password As String, sunucu As String) As String
        If String.IsNullOrEmpty(sunucu) Then Return "Dia sunucu adresi girilmemiş."
        ' Trimming makes "host/" and "host" build the same URL.
        _sunucu = sunucu.TrimEnd("/"c)
        Dim cevap As JObject = Nothing
        Dim sonuc = Cagir("sis", "login", New JObject From {{"username", user}, {"password", password},
            {"disconnect_same_user", "True"}, {"params", New JObject From {{"apikey", apikey}}}}, cevap)
        ' On success the session id travels in msg, not in result.
        If sonuc = "ok" Then _sessionId = CStr(cevap("msg"))
        Return sonuc
    End Function

    Public Shared Function GetFirma() As String
        Dim cevap As JObject = Nothing
        Dim sonuc = Cagir("sis", "sis_yetkili_firma_donem_sube_depo", New JObject From {{"session_id", _sessionId}}, cevap)
        ' The list is cleared even when the call fails, so a failure leaves it empty. _yetkiler
        ' keeps the previous answer in that case.
        firmaAdlari.Clear()
        If sonuc = "ok" Then
            _yetkiler = cevap("result")
            For Each firma In _yetkiler
                firmaAdlari.Add(CStr(firma("firmakodu")) & "-->" & CStr(firma("firmaadi")))
            Next
        End If
        Return sonuc
    End Function

    ''' <summary>Fills hedef from the records that kayitlar picks out of the firm with that shown name.</summary>
    Private Shared Function Doldur(firmaAdi As String, hedef As List(Of String), kayitlar As Func(Of JToken, IEnumerable(Of JToken)),
                                   kod As String, ad As String) As String
        ' _yetkiler is Nothing before the first successful GetFirma, which gives "Firma
        ' bulunamadı". Firms are matched by name, not code, and the first firm wins when names
        ' repeat.
        Dim firma = _yetkiler?.FirstOrDefault(Function(f) CStr(f("firmaadi")) = firmaAdi)
        If firma Is Nothing Then Return "Firma bulunamadı: " & firmaAdi
        ' The target is cleared only once the firm is found, so a missing firm leaves the old
        ' items in place.
        hedef.Clear()
        For Each kayit In kayitlar(firma)
            hedef.Add(CStr(kayit(kod)) & "-->" & CStr(kayit(ad)))
        Next
        Return "ok"
    End Function

    Public Shared Function GetDonem(firmaAdi As String) As String
        Return Doldur(firmaAdi, firmaDonemAdlari, Function(f) f("donemler"), "donemkodu", "gorunendonemkodu")
    End Function

    Public Shared Function GetSube(firmaAdi As String) As String
        Return Doldur(firmaAdi, subeler, Function(f) f("subeler"), "_key", "subeadi")
    End Function

    Public Shared Function GetDepo(firmaAdi As String, subeKey As Object) As String
        ' Only warehouses under the branch whose _key matches subeKey as text are listed. No match
        ' gives an empty list and "ok".
        Return Doldur(firmaAdi, depolar, Function(f) f("subeler").Where(Function(s) CStr(s("_key")) = CStr(subeKey)).
            SelectMany(Function(s) s("depolar")), "_key", "depoadi")
    End Function

    ''' <summary>The print templates of the müstahsil makbuzu.</summary>
    Public Shared Function GetMustahsilSablonNO(firmaNo As Object, donemNo As Object) As String
        ' The answer comes back as raw JSON text, or as the error message.
        Return Metin("rpr", "rpr_tasarimlar_listele", Govde(firmaNo, donemNo, Filtre("aciklama", "", "Müstahsil")))
    End Function

    Public Shared Function GetFatura(key As Object, firmaNo As Object, donemNo As Object) As String
        Return Metin("scf", "scf_fatura_getir", Govde(firmaNo, donemNo, New JProperty("key", key)))
    End Function

    Public Shared Function stokkart_listele(firmaNo As Object, donemNo As Object) As String
        Return Metin("scf", "scf_stokkart_listele", Govde(firmaNo, donemNo))
    End Function

    Public Shared Function stokkart_birimleri_listele(firmaNo As Object, donemNo As Object) As String
        Return Metin("scf", "scf_stokkart_birimleri_listele", Govde(firmaNo, donemNo))
    End Function

    ''' <summary>The current account with that TC number; kod and unvan are "" when there is none.</summary>
    Public Shared Function GetCari(tcNo As String, firmaNo As Object, donemNo As Object, ByRef kod As String, ByRef unvan As String) As String
        Dim cevap As JObject = Nothing
        Dim sonuc = Cagir("scf", "scf_carikart_listele", Govde(firmaNo, donemNo, Filtre("tckimlikno", "=", tcNo)), cevap)
        kod = ""
        unvan = ""
        ' An empty result still returns "ok" with kod = "". Callers tell "not found" apart by the
        ' empty kod. When several accounts share the TC number, the first one is used.
        If sonuc = "ok" AndAlso cevap("result").Any() Then
            kod = CStr(cevap("result")(0)("carikartkodu"))
            unvan = CStr(cevap("result")(0)("unvan"))
        End If
        Return sonuc
    End Function

    ''' <summary>Adds one müstahsil makbuzu with a single stock line.</summary>
    Public Shared Function MustahsilEkle(cariKodu As String, firmaNo As Object, donemNo As Object, subeKey As Object, depoKey As Object,
                                         tarih As Date, stokKodu As String, miktar As Double, birimFiyat As Double) As String
        ' One material line that points at the stock card by its code.
        Dim kalem As New JObject From {{"kalemturu", "MLZM"}, {"_key_kalemturu", New JObject From {{"stokkartkodu", stokKodu}}},
            {"miktar", miktar}, {"birimfiyati", birimFiyat}}
        ' One Date is split into its date and time parts. Val turns "" branch or warehouse keys
        ' into 0.
        Dim kart As New JObject From {{"turu", MustahsilMakbuzuTuru}, {"_key_scf_carikart", New JObject From {{"carikartkodu", cariKodu}}},
            {"tarih", tarih.ToString("yyyy-MM-dd")}, {"saat", tarih.ToString("HH:mm:ss")},
            {"_key_sis_sube_source", CLng(Val(subeKey))}, {"_key_sis_depo_source", CLng(Val(depoKey))}, {"m_kalemler", New JArray(kalem)}}
        ' Passing Nothing ByRef discards the answer, so only "ok" or the message comes back.
        Return Cagir("scf", "scf_fatura_ekle", Govde(firmaNo, donemNo, New JProperty("kart", kart)), Nothing)
    End Function
End Class
