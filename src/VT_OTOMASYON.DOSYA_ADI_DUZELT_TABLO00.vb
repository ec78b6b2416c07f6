' Turns a table choice in CB01_TABLOLAR into a list of field names in DG1_ALANLAR and cleans those
' names for use as identifiers. Selecting a table runs one TABLO00_ method, which clears the grid,
' adds that table's field names and copies the first name into TB4_PRIMARY_KEY.
' SATIRLAR_DOSYA_ADI_DUZELT_TÜRKÇE then rewrites every row in place, TB3_TABLOADI gets the cleaned
' table name, and SQL_HAZIRLA is called last, after both. DOSYA_ADI_DUZELT_TÜRKÇE cleans one
' string. The two SATIRLAR_ methods clean every first-column cell: the ENG one produces ASCII
' names with underscores, and the TÜRKÇE one produces spaced names that keep Turkish letters.
' DG1_ALANLAR is the shared state that all of these methods read or rebuild.
Partial Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The If tests are independent, but the names differ, so at most one TABLO00_ method runs. For
    ''' text that matches none of them, the grid keeps its previous rows and is still re-cleaned
    ''' below.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB01_TABLOLAR.SelectedIndexChanged
        If CB01_TABLOLAR.Text = "LOGIN" Then TABLO00_LOGIN()
        If CB01_TABLOLAR.Text = "PERSONEL" Then TABLO00_PERSONEL()
        If CB01_TABLOLAR.Text = "MESAJ" Then TABLO00_MESAJ()
        If CB01_TABLOLAR.Text = "MESAJLAR" Then TABLO00_MESAJLAR()
        If CB01_TABLOLAR.Text = "STAJ" Then TABLO00_STAJ()
        If CB01_TABLOLAR.Text = "ÖĞRENCİ" Then TABLO00_ÖĞRENCİ()
        If CB01_TABLOLAR.Text = "ELEMANLAR" Then TABLO00_ELEMANLAR()
        If CB01_TABLOLAR.Text = "SİPARİŞLER" Then TABLO00_SİPARİŞLER()
        If CB01_TABLOLAR.Text = "BAŞVURU" Then TABLO00_BAŞVURU()
        If CB01_TABLOLAR.Text = "SBEBASVURU" Then TABLO00_SBE_BASVURU()
        If CB01_TABLOLAR.Text = "EKLE_PROJE" Then TABLO00_EKLE_PROJE()
        If CB01_TABLOLAR.Text = "EKLE_GÖREV" Then TABLO00_EKLE_GÖREV()
        SATIRLAR_DOSYA_ADI_DUZELT_TÜRKÇE()
        ' This overwrites whatever the chosen TABLO00_ method put in TB3_TABLOADI. For
        ' "EKLE_GÖREV" the box ends as "EKLE_GÖREV", not the "EKLE_GOREV" written by
        ' TABLO00_EKLE_GÖREV, because this cleaner keeps Turkish letters.
        TB3_TABLOADI.Text = DOSYA_ADI_DUZELT_TÜRKÇE(CB01_TABLOLAR.Text)
        SQL_HAZIRLA()
    End Sub
    ''' <summary>
    ''' Returns DOSYAADI with characters outside the allowed set removed, space runs squeezed, and
    ''' leading spaces, digits, hyphens and underscores stripped, while Turkish letters are kept. A
    ''' name made only of such leading characters comes back as an empty string.
    ''' </summary>
    Function DOSYA_ADI_DUZELT_TÜRKÇE(ByVal DOSYAADI As String) As String
        Dim KARSILASTIRILACAK_KARAKTERLER() As Char = "0123456789ABCÇDEFGĞHIİJKLMNOÖPQRSŞTUÜVWXYZabcçdefgğhıijklmnoöpqrsştuüvwxyz_ ".ToArray
        Dim MODELDOSYA As String = DOSYAADI
        Dim MODELDOSYA_DIZI() As Char = DOSYAADI.ToArray
        For Each HARF As Char In MODELDOSYA_DIZI
            If KARSILASTIRILACAK_KARAKTERLER.Contains(HARF) = False Then
                ' Replace drops every occurrence of HARF at once, so a repeated bad character is
                ' removed on its first visit, and later visits find nothing to replace.
                MODELDOSYA = Replace(MODELDOSYA, HARF, "")
            End If
        Next

        ' Each pass turns a run of n spaces into n/2 rounded up. Three passes therefore reduce any
        ' run of up to 8 spaces to one, while a run of 9 goes to 5, then 3, then 2 and keeps two
        ' spaces.
        For D = 1 To 3
            MODELDOSYA = Replace(MODELDOSYA, "  ", " ")
        Next
        MODELDOSYA = Trim(MODELDOSYA)

        Dim HARFLERDIZI As Char() = " 0123456789-_"
        ' The bound is the length before stripping, and each pass removes at most one character,
        ' so there are enough passes to strip the whole string. For example, "12_AD" becomes
        ' "2_AD", then "_AD", then "AD", and the next pass exits.
        For k = 1 To MODELDOSYA.Length
            If HARFLERDIZI.Contains(Mid(MODELDOSYA, 1, 1)) = True Then
                ' A single leading character left here means the whole name was made of strippable
                ' characters, so the function returns an empty string: "9" gives "".
                If MODELDOSYA.ToString.Length = 1 Then
                    MODELDOSYA = ""
                    Return MODELDOSYA

                ElseIf MODELDOSYA.ToString.Length > 1 Then
                    MODELDOSYA = Mid(MODELDOSYA, 2, MODELDOSYA.ToString.Length)
                    ' The 64-character cut is applied only on a pass that removed a leading
                    ' character, so a name that starts with a letter keeps its full length.
                    MODELDOSYA = Mid(MODELDOSYA, 1, 64)
                End If
            Else
                Exit For
            End If
        Next
        Return MODELDOSYA
    End Function

    ''' <summary>
    ''' Rewrites every first-column cell of DG1_ALANLAR as an ASCII identifier, then refills the
    ''' grid with the distinct results. It removes disallowed characters, squeezes spaces, strips
    ''' leading digits and separators, turns spaces into underscores and maps Turkish letters to
    ''' plain ones. Example: "AD SOYAD" becomes "AD_SOYAD" and "ŞEHİR" becomes "SEHIR".
    ''' </summary>
    Sub SATIRLAR_DOSYA_ADI_DUZELT_ENG()
        Dim KAYITLAR As New ArrayList()


        With DG1_ALANLAR
            ' Values are copied out first because the grid is cleared before the cleaned names are
            ' written back.
            For Each SATIR As DataGridViewRow In DG1_ALANLAR.Rows
                KAYITLAR.Add(SATIR.Cells(0).Value)
            Next
            ' From here on, a statement that raises an error is skipped and execution continues
            ' with the next one, so one failing cell does not stop the rest of the grid from being
            ' rebuilt.
            On Error Resume Next

            Dim KARSILASTIRILACAK_KARAKTERLER() As Char = String.Concat(" ", "0123456789ABCÇDEFGĞHIİJKLMNOÖPQRSŞTUÜVWXYZabcçdefgğhıijklmnoöpqrsştuüvwxyz_".ToArray)
            Dim YENI_KAYITLAR As New ArrayList

            For Each _KAYIT In KAYITLAR
                Dim MODELDOSYA As String = _KAYIT
                ' A Nothing cell, such as an empty one, is skipped.
                If MODELDOSYA Is Nothing Then
                    Continue For
                End If
                Dim MODELDOSYA_DIZI() As Char = MODELDOSYA.ToArray

                For Each HARF As Char In MODELDOSYA_DIZI
                    If KARSILASTIRILACAK_KARAKTERLER.Contains(HARF) = False Then
                        MODELDOSYA = Replace(MODELDOSYA, HARF, "")
                    End If
                Next
                For D = 1 To 3
                    MODELDOSYA = Replace(MODELDOSYA, "  ", " ")
                Next
                MODELDOSYA = Trim(MODELDOSYA)
                ' A cell that held only removed characters or spaces ends up empty and is left out
                ' of the rebuilt grid.
                If MODELDOSYA = "" Then
                Else
                    ' Duplicates are checked before transliteration. "ŞEHİR" and "SEHIR" both
                    ' survive here; the later one is dropped when the grid is refilled.
                    If Not YENI_KAYITLAR.Contains(MODELDOSYA) Then
                        YENI_KAYITLAR.Add(MODELDOSYA)
                    End If
                End If
            Next



            Dim HARFLERDIZI As Char() = " 0123456789_-".ToArray
            For a = 0 To YENI_KAYITLAR.Count - 1
                Dim NN As Integer = YENI_KAYITLAR(a).ToString.Length
                ' Unlike DOSYA_ADI_DUZELT_TÜRKÇE, this loop has no length-1 case, so a lone
                ' leading character survives: "5" stays "5". By contrast, "1 SINIF" becomes "
                ' SINIF" and then "SINIF".
                For k = 1 To NN
                    If HARFLERDIZI.Contains(Mid(YENI_KAYITLAR(a), 1, 1)) = True Then

                        If YENI_KAYITLAR(a).ToString.Length > 1 Then
                            YENI_KAYITLAR(a) = Mid(YENI_KAYITLAR(a), 2, YENI_KAYITLAR(a).ToString.Length)
                            YENI_KAYITLAR(a) = Mid(YENI_KAYITLAR(a), 1, 64)
                        End If
                    End If
                Next
            Next

            For XX = 0 To YENI_KAYITLAR.Count - 1
                ' Spaces become underscores only after the leading strip, so an underscore added
                ' here is never stripped: "AD SOYAD" becomes "AD_SOYAD".
                YENI_KAYITLAR(XX) = Replace(YENI_KAYITLAR(XX), " ", "_")

                YENI_KAYITLAR(XX) = Replace(YENI_KAYITLAR(XX), "Ğ", "G")
                YENI_KAYITLAR(XX) = Replace(YENI_KAYITLAR(XX), "Ü", "U")
                YENI_KAYITLAR(XX) = Replace(YENI_KAYITLAR(XX), "Ş", "S")
                YENI_KAYITLAR(XX) = Replace(YENI_KAYITLAR(XX), "İ", "I")
                YENI_KAYITLAR(XX) = Replace(YENI_KAYITLAR(XX), "Ö", "O")
                YENI_KAYITLAR(XX) = Replace(YENI_KAYITLAR(XX), "Ç", "C")

                YENI_KAYITLAR(XX) = Replace(YENI_KAYITLAR(XX), "ğ", "g")
                YENI_KAYITLAR(XX) = Replace(YENI_KAYITLAR(XX), "ü", "u")
                YENI_KAYITLAR(XX) = Replace(YENI_KAYITLAR(XX), "ş", "s")
                YENI_KAYITLAR(XX) = Replace(YENI_KAYITLAR(XX), "ı", "i")
                YENI_KAYITLAR(XX) = Replace(YENI_KAYITLAR(XX), "ö", "o")
                YENI_KAYITLAR(XX) = Replace(YENI_KAYITLAR(XX), "ç", "c")
            Next
            .Rows.Clear()
            Dim EKLENENLER As New ArrayList
            For Each A In YENI_KAYITLAR
                If Not EKLENENLER.Contains(A) Then
                    EKLENENLER.Add(A)
                    .Rows.Add(A)
                End If
            Next
            ' Fill stretches the columns across the grid width once the rows are rebuilt.
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        End With
    End Sub

    ''' <summary>
    ''' Counterpart of SATIRLAR_DOSYA_ADI_DUZELT_ENG that produces readable names: underscores
    ''' become spaces before cleaning, and Turkish letters are kept without transliteration, so
    ''' "PROJE_ADI" becomes "PROJE ADI". The selection handler runs this after every table choice.
    ''' </summary>
    Sub SATIRLAR_DOSYA_ADI_DUZELT_TÜRKÇE()
        Dim KAYITLAR As New ArrayList()


        With DG1_ALANLAR
            For Each SATIR As DataGridViewRow In DG1_ALANLAR.Rows
                ' Underscores become spaces before deduplication, so "PROJE_ADI" and "PROJE ADI"
                ' count as the same name. Replace returns Nothing for a Nothing cell, so empty
                ' cells still reach the Nothing check below.
                KAYITLAR.Add(Replace(SATIR.Cells(0).Value, "_", " "))
            Next
            On Error Resume Next

            Dim KARSILASTIRILACAK_KARAKTERLER() As Char = String.Concat(" ", "0123456789ABCÇDEFGĞHIİJKLMNOÖPQRSŞTUÜVWXYZabcçdefgğhıijklmnoöpqrsştuüvwxyz_".ToArray)
            Dim YENI_KAYITLAR As New ArrayList

            For Each _KAYIT In KAYITLAR
                Dim MODELDOSYA As String = _KAYIT
                If MODELDOSYA Is Nothing Then
                    Continue For
                End If
                Dim MODELDOSYA_DIZI() As Char = MODELDOSYA.ToArray

                For Each HARF As Char In MODELDOSYA_DIZI
                    If KARSILASTIRILACAK_KARAKTERLER.Contains(HARF) = False Then
                        MODELDOSYA = Replace(MODELDOSYA, HARF, "")
                    End If
                Next
                For D = 1 To 3
                    ' Double spaces are collapsed to one here, so "TC  NO" becomes
                    ' "TC NO".
                    MODELDOSYA = Replace(MODELDOSYA, "  ", " ")
                Next
                MODELDOSYA = Trim(MODELDOSYA)
                If MODELDOSYA = "" Then
                Else
                    ' Duplicates are dropped only here, after cleaning. Unlike the ENG variant,
                    ' there is no second check when the rows are written back.
                    If Not YENI_KAYITLAR.Contains(MODELDOSYA) Then
                        YENI_KAYITLAR.Add(MODELDOSYA)
                    End If
                End If
            Next



            Dim HARFLERDIZI As Char() = " 0123456789_-".ToArray
            For a = 0 To YENI_KAYITLAR.Count - 1
                Dim NN As Integer = YENI_KAYITLAR(a).ToString.Length
                ' This is the same leading-character strip as in SATIRLAR_DOSYA_ADI_DUZELT_ENG,
                ' including the 64-character cut after a strip and keeping a lone leading
                ' character.
                For k = 1 To NN
                    If HARFLERDIZI.Contains(Mid(YENI_KAYITLAR(a), 1, 1)) = True Then

                        If YENI_KAYITLAR(a).ToString.Length > 1 Then
                            YENI_KAYITLAR(a) = Mid(YENI_KAYITLAR(a), 2, YENI_KAYITLAR(a).ToString.Length)
                            YENI_KAYITLAR(a) = Mid(YENI_KAYITLAR(a), 1, 64)
                        End If
                    End If
                Next
            Next

            .Rows.Clear()
            For Each A In YENI_KAYITLAR
                .Rows.Add(A)
            Next
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        End With
    End Sub
    ''' <summary>
    ''' Like the other TABLO00_ methods, this clears DG1_ALANLAR, lists the table's field names and
    ''' copies the first one, "KULLANICI", into TB4_PRIMARY_KEY.
    ''' </summary>
    Private Sub TABLO00_LOGIN()
        With DG1_ALANLAR
            .Rows.Clear()
            .Rows.Add("KULLANICI")
            .Rows.Add("ŞİFRE")

            .Columns(0).HeaderText = "KULLANICI"
            ' The grid indexer takes column then row, so (0, 0) is the first field name.
            TB4_PRIMARY_KEY.Text = DG1_ALANLAR(0, 0).Value
            ' Here rows get a fixed height of 30 after they are added, whereas most other tables
            ' set RowTemplate.MinimumHeight to 32 before adding rows.
            For Each Rows As DataGridViewRow In .Rows
                Rows.Height = 30

            Next
            .AutoResizeColumns()
        End With

    End Sub
    Private Sub TABLO00_PERSONEL()
        With DG1_ALANLAR
            TB3_TABLOADI.Text = "PERSONEL"
            ' RowTemplate is set before Rows.Add so that every added row gets a minimum height of
            ' 32.
            .RowTemplate.MinimumHeight = 32
            .Columns(0).HeaderText = "PERSONEL"

            .Rows.Clear()
            .Rows.Add("TC NO")
            .Rows.Add("AD")
            .Rows.Add("SOYAD")
            .Rows.Add("ADRES")
            .Rows.Add("TELEFON")
            .Rows.Add("EMAİL")
            ' TB4_PRIMARY_KEY takes the raw "TC NO" before the handler's cleaning pass. That pass
            ' leaves "TC NO" unchanged, so the key and the grid row still match.
            TB4_PRIMARY_KEY.Text = .Item(0, 0).Value

            .AutoResizeColumns()
        End With
    End Sub

    ''' <summary>
    ''' Unlike MESAJLAR, this list has no ID row and does not set TB4_PRIMARY_KEY, so the key keeps
    ''' the value from the previous table choice.
    ''' </summary>
    Private Sub TABLO00_MESAJ()
        With DG1_ALANLAR
            TB3_TABLOADI.Text = "MESAJ"
            .RowTemplate.MinimumHeight = 32
            .Columns(0).HeaderText = "MESAJ"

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
            TB3_TABLOADI.Text = "MESAJLAR"
            .RowTemplate.MinimumHeight = 32
            .Columns(0).HeaderText = "MESAJLAR"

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
            ' The key is "ID", which the cleaning pass leaves unchanged.
            TB4_PRIMARY_KEY.Text = .Item(0, 0).Value
            .AutoResizeColumns()
        End With
    End Sub

    Private Sub TABLO00_STAJ()
        With DG1_ALANLAR
            TB3_TABLOADI.Text = "STAJ"
            .RowTemplate.MinimumHeight = 32
            .Columns(0).HeaderText = "STAJ"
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

            TB4_PRIMARY_KEY.Text = .Item(0, 0).Value
            .AutoResizeColumns()
        End With
    End Sub

    Private Sub TABLO00_ÖĞRENCİ()
        With DG1_ALANLAR
            TB3_TABLOADI.Text = "ÖĞRENCİ"
            .RowTemplate.MinimumHeight = 32
            .Columns(0).HeaderText = "ÖĞRENCİ"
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
            TB4_PRIMARY_KEY.Text = .Item(0, 0).Value
            .AutoResizeColumns()
        End With
    End Sub

    ''' <summary>
    ''' This method sets neither TB3_TABLOADI nor the column header, so the header keeps the
    ''' previous table's text. TB3_TABLOADI is filled by the handler afterwards.
    ''' </summary>
    Private Sub TABLO00_ELEMANLAR()
        With DG1_ALANLAR
            .Rows.Clear()
            .Rows.Add("AD SOYAD")
            .Rows.Add("ŞEHİR")
            .Rows.Add("TELEFON")
            .Rows.Add("YAŞ")
            .Rows.Add("MAAŞ")
            .Rows.Add("GİRİŞ")
            TB4_PRIMARY_KEY.Text = DG1_ALANLAR(0, 0).Value
            .AutoResizeColumns()
        End With

    End Sub
    Private Sub TABLO00_BAŞVURU()
        With DG1_ALANLAR
            TB3_TABLOADI.Text = "BAŞVURU"
            .RowTemplate.MinimumHeight = 32
            .Columns(0).HeaderText = "BAŞVURU"
            .Rows.Clear()
            .Rows.Add("TC KİMLİK NO")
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
            TB4_PRIMARY_KEY.Text = .Item(0, 0).Value
            .AutoResizeColumns()
        End With
    End Sub
    ''' <summary>
    ''' TB3_TABLOADI gets "EKLE_GOREV" here, but the handler replaces it with "EKLE_GÖREV" as soon
    ''' as this method returns.
    ''' </summary>
    Private Sub TABLO00_EKLE_GÖREV()
        With DG1_ALANLAR
            TB3_TABLOADI.Text = "EKLE_GOREV"
            .RowTemplate.MinimumHeight = 32
            .Columns(0).HeaderText = "EKLE_GÖREV"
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

            TB4_PRIMARY_KEY.Text = .Item(0, 0).Value
            .AutoResizeColumns()
        End With
    End Sub
    ''' <summary>
    ''' No header is set here. TB4_PRIMARY_KEY receives "PROJE_ADI" with its underscore, while the
    ''' handler's later cleaning pass rewrites that grid cell to "PROJE ADI".
    ''' </summary>
    Sub TABLO00_EKLE_PROJE()
        With DG1_ALANLAR
            .Rows.Clear()
            .Rows.Add("PROJE_ADI")
            .Rows.Add("BAŞLAMA TARIHİ")
            .Rows.Add("BAŞLAMA SAATİ")
            .Rows.Add("BİTİŞ TARİHİ")
            .Rows.Add("BİTİŞ SAATİ")
            .Rows.Add("CALISAN01")
            .Rows.Add("CALISAN02")
            .Rows.Add("CALISAN03")
            .Rows.Add("CALISAN04")
            TB4_PRIMARY_KEY.Text = DG1_ALANLAR(0, 0).Value
            For Each Rows As DataGridViewRow In .Rows
                Rows.Height = 30
            Next
            .AutoResizeColumns()
        End With

    End Sub

    ''' <summary>
    ''' TB4_PRIMARY_KEY becomes "ID", the first listed field, which cleaning leaves unchanged.
    ''' </summary>
    Private Sub TABLO00_SİPARİŞLER()
        With DG1_ALANLAR
            TB3_TABLOADI.Text = "SİPARİŞLER"
            .RowTemplate.MinimumHeight = 32
            .Columns(0).HeaderText = "SİPARİŞLER"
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
            TB4_PRIMARY_KEY.Text = .Item(0, 0).Value
            .AutoResizeColumns()
        End With
    End Sub


End Class
