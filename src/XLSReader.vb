Imports DiaClass

''' <summary>
''' Turns the rows of the sutTesvik sheet into transfer rows, each with the DİA current account found by its
''' TC number, and posts the marked ones to DİA as müstahsil makbuzu.
''' </summary>
Public Class XLSReader
    Public Event ProgressBarValue(value As Integer, maxvalue As Integer)

    Private ReadOnly _satirlar As New DataTable()
    Public Property NotAllowedRowsCount As Integer

    Public Sub New()
        _satirlar.Columns.Add("Aktar", GetType(Boolean))
        For Each ad In {"Sira", "ARP_CODE", "ARP_DEF", "AdSoyad", "TCNo", "Firma", "ToplamaMerkezi"}
            _satirlar.Columns.Add(ad)
        Next
        For Each ad In {"KuruMadde", "Miktar", "BirimFiyat", "BrutTutar", "YemKesin", "DigerKesin"}
            _satirlar.Columns.Add(ad, GetType(Double))
        Next
    End Sub

    ''' <summary>
    ''' Reads the sheet's columns by position: Sıra, Ad Soyad, TC No, Firma, Toplama Merkezi, Kuru Madde,
    ''' Miktar, Birim Fiyat, Brüt Tutar, Yem Kesinti, Diğer Kesinti.
    ''' </summary>
    Public Sub DataOku(dt As DataTable)
        For i = 0 To dt.Rows.Count - 1
            Dim r = dt.Rows(i)
            Dim kod = "", unvan = ""
            Class1.GetCari(CStr(r(2)), KBBSettings.DiaFirmaNo, KBBSettings.DiaDonemNo, kod, unvan)
            _satirlar.Rows.Add(False, r(0), kod, unvan, r(1), r(2), r(3), r(4), r(5), r(6), r(7), r(8), r(9), r(10))
            If kod = "" Then NotAllowedRowsCount += 1
            RaiseEvent ProgressBarValue(i + 1, dt.Rows.Count)
        Next
    End Sub

    ''' <summary>A copy of the rows for the grid; the marks that count are the ones set by SetAktar.</summary>
    Public Function GetDataTable() As DataTable
        Return _satirlar.Copy()
    End Function

    Public Sub SetAktar(value As Boolean, sira As Object)
        For Each r In _satirlar.Rows.Cast(Of DataRow)().Where(Function(x) CStr(x("Sira")) = CStr(sira))
            r("Aktar") = value
        Next
    End Sub

    ''' <summary>
    ''' Posts one müstahsil makbuzu for each marked row. Returns "" when all were posted, else one line per
    ''' failed row with its Sira and DİA's message.
    ''' </summary>
    Public Function Diaisle(tarih As Date) As String
        Dim hatalar As New Text.StringBuilder()
        For Each r As DataRow In _satirlar.Select("Aktar")
            Dim sonuc = Class1.MustahsilEkle(r("ARP_CODE"), KBBSettings.DiaFirmaNo, KBBSettings.DiaDonemNo, KBBSettings.DiaSube,
                KBBSettings.DiaDepo, tarih, KBBSettings.SutStokKodu, r("Miktar"), r("BirimFiyat"))
            If sonuc <> "ok" Then hatalar.AppendLine("Sıra " & CStr(r("Sira")) & ": " & sonuc)
        Next
        Return hatalar.ToString()
    End Function
End Class
