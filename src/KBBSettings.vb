''' <summary>
''' The program's settings, kept between runs with SaveSetting. A value never set reads as "".
''' </summary>
Module KBBSettings
    Private Function Oku(anahtar As String) As String
        ' Every key lives under the same fixed application and section names, so all settings
        ' share one store and a key can be reused only deliberately.
        Return GetSetting("AlsaTia", "Ayarlar", anahtar, "")
    End Function

    Private Sub Yaz(anahtar As String, deger As Object)
        ' Values are stored as text, so non-string values come back as their CStr form.
        SaveSetting("AlsaTia", "Ayarlar", anahtar, CStr(deger))
    End Sub

    Public Property DiaSunucu As String
        Get
            Return Oku("DiaSunucu")
        End Get
        Set(value As String)
            Yaz("DiaSunucu", value)
        End Set
    End Property

    Public Property DiaUser As String
        Get
            Return Oku("DiaUser")
        End Get
        Set(value As String)
            Yaz("DiaUser", value)
        End Set
    End Property

    Public Property DiaPassword As String
        Get
            Return Oku("DiaPassword")
        End Get
        Set(value As String)
            Yaz("DiaPassword", value)
        End Set
    End Property

    Public Property DiaApikey As String
        Get
            Return Oku("DiaApikey")
        End Get
        Set(value As String)
            Yaz("DiaApikey", value)
        End Set
    End Property

    ''' <summary>
    ''' Read by XLSReader and passed to Class1, where Val keeps only the leading digits. It must
    ''' start with the firm code.
    ''' </summary>
    Public Property DiaFirmaNo As String
        Get
            Return Oku("DiaFirmaNo")
        End Get
        Set(value As String)
            Yaz("DiaFirmaNo", value)
        End Set
    End Property

    Public Property DiaDonemNo As String
        Get
            Return Oku("DiaDonemNo")
        End Get
        Set(value As String)
            Yaz("DiaDonemNo", value)
        End Set
    End Property

    ''' <summary>
    ''' Passed to MustahsilEkle as the branch key and converted with Val, so it must begin with the
    ''' numeric key. An unset value goes out as 0.
    ''' </summary>
    Public Property DiaSube As String
        Get
            Return Oku("DiaSube")
        End Get
        Set(value As String)
            Yaz("DiaSube", value)
        End Set
    End Property

    ''' <summary>
    ''' Same as DiaSube, for the warehouse key.
    ''' </summary>
    Public Property DiaDepo As String
        Get
            Return Oku("DiaDepo")
        End Get
        Set(value As String)
            Yaz("DiaDepo", value)
        End Set
    End Property

    ''' <summary>The stock code of the milk line on each müstahsil makbuzu; KBBAyarlar edits it.</summary>
    Public Property SutStokKodu As String
        Get
            Return Oku("SutStokKodu")
        End Get
        Set(value As String)
            Yaz("SutStokKodu", value)
        End Set
    End Property

    ''' <summary>The period last chosen for the firm with that EditValue.</summary>
    Public Property Donemselect(firma As Object) As String
        Get
            ' One key per firm. For example, firm "12" reads "Donem_12", and a Nothing firm reads
            ' "Donem_".
            Return Oku("Donem_" & CStr(firma))
        End Get
        Set(value As String)
            Yaz("Donem_" & CStr(firma), value)
        End Set
    End Property

    Public Property Subeselect(firma As Object) As String
        Get
            ' Same per-firm key pattern as Donemselect, prefixed "Sube_".
            Return Oku("Sube_" & CStr(firma))
        End Get
        Set(value As String)
            Yaz("Sube_" & CStr(firma), value)
        End Set
    End Property

    Public Property Deposelect(firma As Object) As String
        Get
            ' Same per-firm key pattern, prefixed "Depo_".
            Return Oku("Depo_" & CStr(firma))
        End Get
        Set(value As String)
            Yaz("Depo_" & CStr(firma), value)
        End Set
    End Property
End Module
