' Builds the single-column list of field names in DG1_ALANLAR. The list comes from one of three
' sources: text parsed from the clipboard by CM_DG1_ALANLAR_YAPISTIR, one of the fixed TABLO
' presets, or the user's own edits. The paste routine and every preset clear the grid before
' adding rows, so whichever ran last decides the list. Most presets also fill TB2_TABLO_ADI,
' TB4_PRIMARY_KEY and the column header. Button5 and Button6 reorder names by swapping the current
' cell with its neighbour. CM_DG1_KUCUK_HARF2 rewrites every name into Turkish-aware lowercase
' with a capital first letter.
Partial Public Class MYSQL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites column 0 of every row in two passes. For example, "BÖLÜM ADI" becomes "bölüm adı"
    ''' in the first loop and "Bölüm adı" in the second. The grid is then passed on to
    ''' DG1_SATIR_ADLARINI_DUZELT_TÜRKÇE.
    ''' </summary>
    Sub CM_DG1_KUCUK_HARF2()
        For Each ROW As DataGridViewRow In DG1_ALANLAR.Rows
            ROW.Cells(0).Value = Replace(ROW.Cells(0).Value, "Ğ", "ğ")
            ROW.Cells(0).Value = Replace(ROW.Cells(0).Value, "Ü", "ü")
            ROW.Cells(0).Value = Replace(ROW.Cells(0).Value, "Ş", "ş")
            ROW.Cells(0).Value = Replace(ROW.Cells(0).Value, "İ", "i")
            ROW.Cells(0).Value = Replace(ROW.Cells(0).Value, "Ö", "ö")
            ROW.Cells(0).Value = Replace(ROW.Cells(0).Value, "Ç", "ç")
            ROW.Cells(0).Value = Replace(ROW.Cells(0).Value, "I", "ı")
            ROW.Cells(0).Value = LCase(ROW.Cells(0).Value)

        Next
        ' This pass starts only after every row is lowercased. Mid from position 2 takes the rest
        ' of the string, so only the first character goes through UCase.
        For Each ROW As DataGridViewRow In DG1_ALANLAR.Rows
            ROW.Cells(0).Value = UCase(Mid(ROW.Cells(0).Value, 1, 1)) & Mid(ROW.Cells(0).Value, 2, Len(ROW.Cells(0).Value))
        Next
        DG1_SATIR_ADLARINI_DUZELT_TÜRKÇE()
    End Sub
    ''' <summary>
    ''' Turns clipboard text into one grid row per usable field name. The text is split, each piece
    ''' is filtered to allowed characters, spaces are collapsed, duplicates are dropped, leading
    ''' digits or symbols are stripped, and the grid is replaced with the result.
    ''' </summary>
    Sub CM_DG1_ALANLAR_YAPISTIR()
        'ÖNCELİKLE SADECE HARF VE RAKAMLARI ALIYORUZ
        Dim UYGUNLUKLAR() As Char
        Dim ASIL() As Char = " 0123456789ABCÇDEFGĞHIİJKLMNOÖPQRSŞTUÜVWXYZabcçdefgğhıijklmnoöpqrsştuüvwxyz_".ToArray()
        Dim ArrAL As New ArrayList
        Dim ArrAL2 As ArrayList
        Dim CALISIYOR As String = Clipboard.GetText
        ' Tabs and commas count as separators just like line breaks, so a copied spreadsheet row
        ' and a comma list both give one entry per name. Each pass halves a run of blank lines, so
        ' five passes shrink up to 32 consecutive line breaks to one; any empty items left over
        ' are skipped later.
        CALISIYOR = Replace(CALISIYOR, vbTab, vbCrLf)
        CALISIYOR = Replace(CALISIYOR, ",", vbCrLf)
        For i As Integer = 1 To 5
            CALISIYOR = Replace(CALISIYOR, vbCrLf & vbCrLf, vbCrLf)
        Next

        ArrAL = New ArrayList(Split(CALISIYOR, vbCrLf))
        For i As Integer = 0 To ArrAL.Count - 1
            ' Clears out lone CR or LF characters, which Split on vbCrLf leaves inside items when
            ' the text mixes line endings.
            ArrAL(i) = Replace(ArrAL(i), Chr(10), "")
            ArrAL(i) = Replace(ArrAL(i), Chr(13), "")
            ArrAL(i) = Replace(ArrAL(i), vbLf, "")
            ArrAL(i) = Replace(ArrAL(i), vbCr, "")
        Next
        ArrAL2 = New ArrayList
        For Each ITEM As String In ArrAL
            If ITEM Is Nothing Then Continue For
            Dim CHARSHTAB() As Char = ITEM.ToArray()
            For YKR As Integer = 0 To CHARSHTAB.Length - 1
                Dim IHA As Char = CHARSHTAB(YKR)
                ' Any character not in ASIL is removed from every place it occurs in the item, so
                ' punctuation, including "-", disappears: "TC-No" becomes "TCNo". Looping over the
                ' original char array still works because Replace drops all copies at once.
                If ASIL.Contains(IHA) = False Then
                    ITEM = Replace(ITEM, CStr(IHA), "")
                End If
            Next
            ' Double spaces are collapsed to one, so "AD  SOYAD" becomes "AD SOYAD".
            For i As Integer = 1 To 3
                ' Each pass halves a run of spaces, so three passes bring a run of up to 8 spaces
                ' down to one.
                ITEM = Replace(ITEM, "  ", " ")
            Next
            ITEM = Trim(ITEM)
            ' Empty items are skipped and exact repeats are dropped. ArrayList.Contains compares
            ' the strings by value and with case, so "Ad" and "AD" both stay.
            If ITEM = "" Then Continue For
            If ArrAL2.Contains(ITEM) = True Then Continue For
            ArrAL2.Add(ITEM)
        Next
        ' Leading spaces, digits, underscores and hyphens are peeled off one at a time. For
        ' example, "12_AD" loses "1", then "2", then "_" and becomes "AD". The 64-character cut is
        ' applied only to names that lost at least one leading character. A name made only of
        ' these characters ends up empty and is kept out of the grid by the Trim check below.
        UYGUNLUKLAR = " 0123456789_-".ToArray()
        For i As Integer = 0 To ArrAL2.Count - 1
            Do While UYGUNLUKLAR.Contains(Mid(ArrAL2(i), 1, 1)) = True
                If ArrAL2(i).ToString.Length = 1 Then
                    ArrAL2(i) = ""
                ElseIf ArrAL2(i).ToString.Length > 1 Then
                    ArrAL2(i) = Mid(ArrAL2(i), 2, ArrAL2(i).ToString.Length)
                    ArrAL2(i) = Mid(ArrAL2(i), 1, 64)
                End If
            Loop
        Next
        ' Existing rows are discarded, so a paste replaces the whole list rather than appending to
        ' it.
        DG1_ALANLAR.Rows.Clear()
        For Each ITEM In ArrAL2
            If Trim(ITEM) <> "" Then
                DG1_ALANLAR.Rows.Add(ITEM)
            End If
        Next
        ' Fill mode stretches the single column across the grid width, unlike the presets, which
        ' call AutoResizeColumns.
        DG1_ALANLAR.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End Sub
    ''' <summary>
    ''' Moves the current value one row up by swapping it with column 0 of the row above. Selection
    ''' then follows the value, so repeated clicks keep moving the same name. Nothing happens on the
    ''' first row or when there is no current cell.
    ''' </summary>
    Private Sub DG1_HUCRE_YUKARI()
        If DG1_ALANLAR.CurrentCell Is Nothing Then Exit Sub
        If DG1_ALANLAR.CurrentRow.Index > 0 Then
            Dim SECILI_DEGER = DG1_ALANLAR.CurrentCell.Value
            Dim KOMSU_DEGER = DG1_ALANLAR.Item(0, DG1_ALANLAR.CurrentRow.Index - 1).Value
            DG1_ALANLAR.CurrentCell.Value = KOMSU_DEGER
            DG1_ALANLAR.Item(0, DG1_ALANLAR.CurrentRow.Index - 1).Value = SECILI_DEGER
            ' The current cell is reassigned last, because CurrentRow.Index must still point at
            ' the original row while the neighbour is read and written.
            DG1_ALANLAR.CurrentCell = DG1_ALANLAR.Item(0, DG1_ALANLAR.CurrentRow.Index - 1)
        End If
    End Sub
    Private Sub DG1_HUCRE_ASAGI()
        If DG1_ALANLAR.CurrentCell Is Nothing Then Exit Sub
        ' Mirror of DG1_HUCRE_YUKARI. The last row has no row below it, so the method stops there.
        If DG1_ALANLAR.CurrentRow.Index = DG1_ALANLAR.Rows.Count - 1 Then Exit Sub
        Dim SECILI_DEGER = DG1_ALANLAR.CurrentCell.Value
        Dim KOMSU_DEGER = DG1_ALANLAR.Item(0, DG1_ALANLAR.CurrentRow.Index + 1).Value
        DG1_ALANLAR.CurrentCell.Value = KOMSU_DEGER
        DG1_ALANLAR.Item(0, DG1_ALANLAR.CurrentRow.Index + 1).Value = SECILI_DEGER
        DG1_ALANLAR.CurrentCell = DG1_ALANLAR.Item(0, DG1_ALANLAR.CurrentRow.Index + 1)
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        DG1_HUCRE_YUKARI()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        DG1_HUCRE_ASAGI()
    End Sub
    ''' <summary>
    ''' Login preset: loads only the two name rows and sets each row's height to 30. The table name,
    ''' primary key and header are left as they were.
    ''' </summary>
    Private Sub TABLO00_LOGIN()
        DG1_ALANLAR.Rows.Clear()
        DG1_ALANLAR.Rows.Add("USERNAME")
        DG1_ALANLAR.Rows.Add("PASSWORD")
        For Each ROW As DataGridViewRow In DG1_ALANLAR.Rows
            ROW.Height = 30
        Next
        DG1_ALANLAR.AutoResizeColumns()
    End Sub
    Private Sub TABLO00_PERSONEL()
        With DG1_ALANLAR
            TB2_TABLO_ADI.Text = "PERSONEL"
            ' The key is written with an underscore ("TC_NO"), while the matching row text uses a
            ' space ("TC NO").
            TB4_PRIMARY_KEY.Text = ("TC_NO")
            ' MinimumHeight is set on the row template before Rows.Add, because only rows created
            ' afterwards take it. Presets without this line size their rows by setting Height = 30
            ' after adding them.
            .RowTemplate.MinimumHeight = 32
            .Columns.Item(0).HeaderText = "PERSONEL"
            .Rows.Clear()
            .Rows.Add("TC NO")
            .Rows.Add("AD")
            .Rows.Add("SOYAD")
            .Rows.Add("ADRES")
            .Rows.Add("TELEFON")
            .Rows.Add("EMAİL")
            .AutoResizeColumns()
        End With
    End Sub
    Private Sub TABLO00_MESAJ()
        With DG1_ALANLAR
            ' This preset sets no primary key, so TB4_PRIMARY_KEY keeps whatever an earlier preset
            ' or the user put there.
            TB2_TABLO_ADI.Text = "MESAJ"
            .RowTemplate.MinimumHeight = 32
            .Columns.Item(0).HeaderText = "MESAJ"
            .Rows.Clear()
            .Rows.Add("AD SOYAD")
            .Rows.Add("BÖLÜM")
            .Rows.Add("SORU1")
            .Rows.Add("SORU2")
            .Rows.Add("TALEP")
            .Rows.Add("MAİL")
            .Rows.Add("TARİH")
            .AutoResizeColumns()
        End With
    End Sub
    Private Sub TABLO00_MESAJLAR()
        With DG1_ALANLAR
            TB2_TABLO_ADI.Text = "MESAJLAR"
            ' Uses the same pattern as the other full presets: table name, key, row height
            ' template and header first, then clear and reload the rows.
            TB4_PRIMARY_KEY.Text = ("ID")
            .RowTemplate.MinimumHeight = 32
            .Columns.Item(0).HeaderText = "MESAJLAR"
            .Rows.Clear()
            .Rows.Add("ID")
            .Rows.Add("AD")
            .Rows.Add("SOYAD")
            .Rows.Add("BÖLÜM")
            .Rows.Add("SORU1")
            .Rows.Add("SORU2")
            .Rows.Add("TALEP")
            .Rows.Add("MAİL")
            .Rows.Add("TARİH")
            .AutoResizeColumns()
        End With
    End Sub
    Private Sub TABLO00_STAJ()
        With DG1_ALANLAR
            TB2_TABLO_ADI.Text = "STAJ"
            TB4_PRIMARY_KEY.Text = ("ID")
            .RowTemplate.MinimumHeight = 32
            .Columns.Item(0).HeaderText = "STAJ"
            .Rows.Clear()
            .Rows.Add("ID")
            .Rows.Add("TC KİMLIK NO")
            .Rows.Add("AD")
            .Rows.Add("SOYAD")
            .Rows.Add("BÖLÜM")
            .Rows.Add("MAİL")
            .Rows.Add("ÖĞRENCİ TELEFONU")
            .Rows.Add("FİRMA ADI")
            .Rows.Add("FİRMA BÖLUM")
            .Rows.Add("FİRMA YETKİLİ")
            .Rows.Add("FİRMA TELEFON")
            .Rows.Add("FİRMA İL")
            .Rows.Add("STAJ BASLAMA")
            .Rows.Add("STAJ BİTİS")
            .Rows.Add("STAJ GÜN SAYISI")
            .Rows.Add("BİLGİ GİRİS TARİHİ")
            .AutoResizeColumns()
        End With
    End Sub
    Private Sub TABLO00_ÖĞRENCİ()
        With DG1_ALANLAR
            TB2_TABLO_ADI.Text = "ÖĞRENCİ"
            TB4_PRIMARY_KEY.Text = ("ID")
            .RowTemplate.MinimumHeight = 32
            .Columns.Item(0).HeaderText = "ÖĞRENCİ"
            .Rows.Clear()
            .Rows.Add("ID")
            .Rows.Add("AD")
            .Rows.Add("SOYAD")
            .Rows.Add("TC KİMLIK NO")
            .Rows.Add("BÖLÜM ADI")
            .Rows.Add("DANIŞMAN ADI")
            .Rows.Add("DOĞUM TARİHİ")
            .Rows.Add("DOĞUM YERİ")
            .Rows.Add("KAYIT TARİHİ")
            .Rows.Add("EN SON MEZUN OLDUGU OKUL")
            .Rows.Add("ANNE ADI")
            .Rows.Add("BABA ADI")
            .Rows.Add("CEP TELEFONU")
            .Rows.Add("EMAİL")
            .Rows.Add("EV TELEFONU")
            .Rows.Add("ADRES1")
            .Rows.Add("ADRES2")
            .Rows.Add("SAĞLIK DURUMU")
            .AutoResizeColumns()
        End With
    End Sub
    ''' <summary>
    ''' Like the login preset, the TABLO03 presets change only the rows and their heights, leaving
    ''' the table name, key and header untouched.
    ''' </summary>
    Private Sub TABLO03_ELEMANLAR()
        DG1_ALANLAR.Rows.Clear()
        DG1_ALANLAR.Rows.Add("ID")
        DG1_ALANLAR.Rows.Add("AD")
        DG1_ALANLAR.Rows.Add("SOYAD")
        DG1_ALANLAR.Rows.Add("ŞEHİR")
        DG1_ALANLAR.Rows.Add("TELEFON")
        DG1_ALANLAR.Rows.Add("BÖLÜM ADI")
        DG1_ALANLAR.Rows.Add("YAŞ")
        DG1_ALANLAR.Rows.Add("MAAŞ")
        DG1_ALANLAR.Rows.Add("GİRİŞ")
        For Each ROW As DataGridViewRow In DG1_ALANLAR.Rows
            ROW.Height = 30
        Next
        DG1_ALANLAR.AutoResizeColumns()
    End Sub
    Private Sub TABLO03_SİPARİŞLER()
        ' Same field list as TABLO00_SİPARİŞLER, but without setting the table name, key or
        ' header.
        DG1_ALANLAR.Rows.Clear()
        DG1_ALANLAR.Rows.Add("ID")
        DG1_ALANLAR.Rows.Add("AD")
        DG1_ALANLAR.Rows.Add("SOYAD")
        DG1_ALANLAR.Rows.Add("TELEFON")
        DG1_ALANLAR.Rows.Add("ADRES1")
        DG1_ALANLAR.Rows.Add("ADRES2")
        DG1_ALANLAR.Rows.Add("ŞEHİR")
        DG1_ALANLAR.Rows.Add("SİPARİŞ ADI")
        DG1_ALANLAR.Rows.Add("SİPARİŞ MİKTAR")
        DG1_ALANLAR.Rows.Add("SİPARİŞ TUTAR")
        DG1_ALANLAR.Rows.Add("MÜŞTERİ MESAJI")
        For Each ROW As DataGridViewRow In DG1_ALANLAR.Rows
            ROW.Height = 30
        Next
        DG1_ALANLAR.AutoResizeColumns()
    End Sub
    Private Sub TABLO00_BAŞVURU()
        With DG1_ALANLAR
            TB2_TABLO_ADI.Text = "BAŞVURU"
            ' The key "TCKİMLİK_NO" is the underscore form of the first row, "TCKİMLİK NO".
            TB4_PRIMARY_KEY.Text = ("TCKİMLİK_NO")
            .RowTemplate.MinimumHeight = 32
            .Columns.Item(0).HeaderText = "BAŞVURU"
            .Rows.Clear()
            .Rows.Add("TCKİMLİK NO")
            .Rows.Add("AD SOYAD")
            .Rows.Add("CİNSİYET")
            .Rows.Add("OKUL")
            .Rows.Add("DIĞER OKUL")
            .Rows.Add("SINIFI")
            .Rows.Add("TÜBİTAK")
            .Rows.Add("DİĞER TÜBİTAK")
            .Rows.Add("SAĞLIK")
            .Rows.Add("DİĞER SAĞLIK")
            .Rows.Add("VELİ BİLGİ")
            .Rows.Add("VELİ ADI SOYADI")
            .Rows.Add("ADRES1")
            .Rows.Add("ADRES2")
            .Rows.Add("ADRES3")
            .Rows.Add("VELİ TELEFON")
            .Rows.Add("BİLİM OKULU")
            .Rows.Add("ÖĞRENCİ TELEFON")
            .Rows.Add("ÖGRENCİ MAİL")
            .Rows.Add("KATILIM NEDENI1")
            .Rows.Add("KATILIM NEDENI2")
            .Rows.Add("KATILIM NEDENI3")
            .Rows.Add("BOŞ1")
            .Rows.Add("BOŞ2")
            .AutoResizeColumns()
        End With
    End Sub
    Private Sub TABLO00_EKLE_GÖREV()
        With DG1_ALANLAR
            ' The table name is written "EKLE_GOREV" without Ö, while the header uses
            ' "EKLE_GÖREV". The key "GÖREV ADI" keeps its space, exactly as in the first row.
            TB2_TABLO_ADI.Text = "EKLE_GOREV"
            TB4_PRIMARY_KEY.Text = ("GÖREV ADI")
            .RowTemplate.MinimumHeight = 32
            .Columns.Item(0).HeaderText = "EKLE_GÖREV"
            .Rows.Clear()
            .Rows.Add("GÖREV ADI")
            .Rows.Add("BAŞLAMA TARIHİ")
            .Rows.Add("BAŞLAMA SAATİ")
            .Rows.Add("BİTİŞ TARİHİ")
            .Rows.Add("BİTİŞ SAATİ")
            .Rows.Add("CALISAN01")
            .Rows.Add("CALISAN02")
            .Rows.Add("CALISAN03")
            .Rows.Add("CALISAN04")
            .AutoResizeColumns()
        End With
    End Sub
    ''' <summary>
    ''' Public, unlike the other presets, so it can be called from outside this form. Apart from
    ''' that, it behaves like the TABLO03 presets.
    ''' </summary>
    Public Sub TABLO00_EKLE_PROJE()
        DG1_ALANLAR.Rows.Clear()
        DG1_ALANLAR.Rows.Add("PROJE_ADI")
        DG1_ALANLAR.Rows.Add("BAŞLAMA TARIHİ")
        DG1_ALANLAR.Rows.Add("BAŞLAMA SAATİ")
        DG1_ALANLAR.Rows.Add("BİTİŞ TARİHİ")
        DG1_ALANLAR.Rows.Add("BİTİŞ SAATİ")
        DG1_ALANLAR.Rows.Add("CALISAN01")
        DG1_ALANLAR.Rows.Add("CALISAN02")
        DG1_ALANLAR.Rows.Add("CALISAN03")
        DG1_ALANLAR.Rows.Add("CALISAN04")
        For Each ROW As DataGridViewRow In DG1_ALANLAR.Rows
            ROW.Height = 30
        Next
        DG1_ALANLAR.AutoResizeColumns()
    End Sub
    Private Sub TABLO00_SİPARİŞLER()
        With DG1_ALANLAR
            TB2_TABLO_ADI.Text = "SİPARİŞLER"
            TB4_PRIMARY_KEY.Text = ("ID")
            .RowTemplate.MinimumHeight = 32
            .Columns.Item(0).HeaderText = "SİPARİŞLER"
            .Rows.Clear()
            .Rows.Add("ID")
            .Rows.Add("AD")
            .Rows.Add("SOYAD")
            .Rows.Add("TELEFON")
            .Rows.Add("ADRES1")
            .Rows.Add("ADRES2")
            .Rows.Add("ŞEHİR")
            .Rows.Add("SİPARİŞ ADI")
            .Rows.Add("SİPARİŞ MİKTAR")
            .Rows.Add("SİPARİŞ TUTAR")
            .Rows.Add("MÜŞTERİ MESAJI")
            .AutoResizeColumns()
        End With
    End Sub
    Private Sub TABLO00_SBE_BASVURU()
        With DG1_ALANLAR
            TB2_TABLO_ADI.Text = "SBE BASVURU"
            ' The key "ÖĞRENCİ_NO" is the underscore form of the first row, "ÖĞRENCİ NO".
            TB4_PRIMARY_KEY.Text = ("ÖĞRENCİ_NO")
            .RowTemplate.MinimumHeight = 32
            .Columns.Item(0).HeaderText = "SBEBASVURU"
            .Rows.Clear()
            .Rows.Add("ÖĞRENCİ NO")
            .Rows.Add("BANKA DEKONT NUMARASI")
            .Rows.Add("ADI SOYADI")
            .Rows.Add("DOĞUM YERİ")
            .Rows.Add("DOĞUM TARİHİ")
            .Rows.Add("CİNSİYET")
            .Rows.Add("SAĞLIK DURUMU")
            .Rows.Add("BABA ADI")
            .Rows.Add("ANA ADI")
            .Rows.Add("TC KİMLİK NO")
            .Rows.Add("ASKERLİK DURUMU")
            .Rows.Add("ASKERLİK ŞUBESİ")
            .Rows.Add("LİSANS ÜNİVERSİTE")
            .Rows.Add("LİSANS FAKÜLTE")
            .Rows.Add("LİSANS BÖLÜM")
            .Rows.Add("LİSANS MEZUNİYET TARİHİ")
            .Rows.Add("LİSANS MEZUNİYET NOTU")
            .Rows.Add("ALES SAYISAL NOTU")
            .Rows.Add("ALES SÖZEL NOTU")
            .Rows.Add("ALES EŞİT AĞIRLIKLI NOTU")
            .Rows.Add("ÜDS NOTU")
            .Rows.Add("KPDS NOTU")
            .Rows.Add("DİĞER YABANCİ DİL NOTU")
            .Rows.Add("KAN GRUBU")
            .Rows.Add("UYRUĞU")
            .Rows.Add("NÜFUS İLİ")
            .Rows.Add("NÜFUS MAHALLE KÖY")
            .Rows.Add("NÜFUS İLÇE")
            .Rows.Add("AİLE SIRA NO")
            .Rows.Add("CİLT NO")
            .Rows.Add("SIRA NO")
            .Rows.Add("EV ADRESİ SATIR1")
            .Rows.Add("EV ADRESİ SATIR2")
            .Rows.Add("EV ADRESİ SATIR3")
            .Rows.Add("EV ADRESİ İLİ")
            .Rows.Add("EV ADRESİ ILÇESİ")
            .Rows.Add("EV TELEFONU")
            .Rows.Add("GSM")
            .Rows.Add("EMAİL")
            .Rows.Add("BASVURU YAPILAN ANABİLİM DALI")
            .Rows.Add("BİLGİ GİRİŞ TARİHİ")
            .Rows.Add("TESLİM ALAN")
            .Rows.Add("BASVURU TÜRÜ")
            .Rows.Add("KAYIT ZAMANI")
            .AutoResizeColumns()
        End With
    End Sub

End Class
