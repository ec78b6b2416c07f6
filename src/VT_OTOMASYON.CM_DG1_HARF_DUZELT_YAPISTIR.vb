' Cleans and reshapes the field names held in the first column of the DG1_ALANLAR grid, and moves
' them to and from the clipboard. The upper-case, lower-case and capitalise subs rewrite each
' cell, then call SATIR_ADLARINI_DUZELT_TÜRKÇE. That sub filters characters, collapses spaces,
' strips leading digits, drops duplicates and rebuilds the grid rows. Pasting runs a similar
' filter inline on clipboard text, and KOPYALA_DG1 sends the grid back out as tab-separated text.
' FN_DOSYA_ADI_DUZELT stands apart and turns any text into an ASCII name of letters, digits and
' underscores.
Imports System.Data.OleDb
Imports System.Globalization.CultureInfo
Imports System.Math
Imports System.Data.SqlClient
Imports System.Management
Imports System.Text
Imports MySql.Data.MySqlClient

Partial Public Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turkish letters are mapped by hand before UCase, so the dotted and dotless pair is fixed:
    ''' "iı" becomes "İI".
    ''' </summary>
    Sub CM_DG1_BUYUK_HARF()
        For Each drow As DataGridViewRow In DG1_ALANLAR.Rows
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "ğ", "Ğ")
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "ü", "Ü")
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "ş", "Ş")
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "i", "İ")
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "ö", "Ö")
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "ç", "Ç")
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "ı", "I")
            drow.Cells(0).Value = UCase(drow.Cells(0).Value)
        Next
        ' The cleanup runs after the case change, so names that now match collapse into one row;
        ' "ad" and "AD" both become "AD" and one row is left.
        SATIR_ADLARINI_DUZELT_TÜRKÇE()
    End Sub
    Sub SATIR_ADLARINI_DUZELT_TÜRKÇE()

        With DG1_ALANLAR
            Dim alinacaklar As String = " " & New String(("0123456789ABCÇDEFGĞHIİJKLMNOÖPQRSŞTUÜVWXYZabcçdefgğhıijklmnoöpqrsştuüvwxyz_").ToArray)
            Dim listadan1 As New ArrayList
            For Each drow As DataGridViewRow In .Rows
                ' Underscores become spaces before filtering, so a cell "MUSTERI_ADI" comes back
                ' as "MUSTERI ADI".
                listadan1.Add(Replace(drow.Cells(0).Value, "_", " ")) : Next
            ' From here on, a failing statement is skipped and execution goes on with the next
            ' one.
            On Error Resume Next
            Dim listeye1 As New ArrayList
            For Each str1 As String In listadan1
                ' A Nothing entry, such as an empty cell, is skipped.
                If IsNothing(str1) Then Continue For
                Dim teksir As String = str1
                ' The loop walks the copy teksir because str1 is rewritten inside it, and Replace
                ' removes every occurrence of a rejected character; "AD-SOYAD" becomes "ADSOYAD".
                For Each chr1 As Char In teksir
                    If alinacaklar.Contains(chr1) Then
                    Else
                        str1 = Replace(str1, chr1, "")
                    End If
                Next
                ' Three passes shrink any run of up to eight spaces to one (8, 4, 2, 1).
                For i1 = 1 To 3
                    ' Double spaces are collapsed to one; "A   B" becomes "A B".
                    str1 = Replace(str1, "  ", " ")
                Next
                str1 = Trim(str1)
                If str1 <> "" Then
                    ' ArrayList.Contains compares strings case-sensitively, so "Ad" and "AD" both
                    ' stay, in order of first appearance.
                    If listeye1.Contains(str1) = False Then
                        listeye1.Add(str1)
                    Else
                    End If
                End If
            Next
            Dim temizle1() As Char = "0123456789-_".ToArray
            For no1 As Integer = 0 To listeye1.Count - 1
                ' adet1 caps the passes at the name's length, so an all-digit name empties fully:
                ' "123" goes to "23", "3", then "", and is skipped at row rebuild.
                Dim adet1 As Integer = listeye1.Item(no1).ToString.Length
                For satirno As Integer = 1 To adet1
                    If temizle1.Contains(Mid(listeye1.Item(no1), 1, 1)) Then
                        If listeye1.Item(no1).ToString.Length = 1 Then
                            listeye1.Item(no1) = ""
                        End If
                        If listeye1.Item(no1).ToString.Length > 1 Then
                            ' The leading character is dropped and at most 64 are kept; the loop
                            ' repeats this, so e.g. "12NAME" becomes "NAME".
                            listeye1.Item(no1) = Mid(listeye1.Item(no1), 2, listeye1.Item(no1).ToString.Length)
                            listeye1.Item(no1) = Mid(listeye1.Item(no1), 1, 64)
                        End If
                    End If
                Next
            Next
            ' All rows are replaced by the cleaned list, so the grid always shows the deduplicated
            ' names.
            .Rows.Clear()
            For Each str1 In listeye1
                If Trim(str1) <> "" Then
                    .Rows.Add(str1)
                End If
            Next
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        End With
    End Sub
    ''' <summary>
    ''' Untyped T1 is handled by late binding; Nothing or "" gives "". Example: "Müşteri Adı\" maps
    ''' letters to "Musteri Adi\", then backslash and space to underscores, giving "Musteri_Adi_",
    ''' and the trailing underscore is stripped, giving "Musteri_Adi".
    ''' </summary>
    Function FN_DOSYA_ADI_DUZELT(T1)
        If IsNothing(T1) Then Return ""
        If T1 = "" Then Return ""
        '---> ÖZEL TÜRKCE HARFLERİ İNGİLİZCEYE ÇEVİRİYOR

        T1 = Replace(T1, "Ğ", "G") : T1 = Replace(T1, "Ü", "U") : T1 = Replace(T1, "Ş", "S") : T1 = Replace(T1, "İ", "I") : T1 = Replace(T1, "Ö", "O") : T1 = Replace(T1, "Ç", "C")
        T1 = Replace(T1, "ğ", "g") : T1 = Replace(T1, "ü", "u") : T1 = Replace(T1, "ş", "s") : T1 = Replace(T1, "ı", "i") : T1 = Replace(T1, "ö", "o") : T1 = Replace(T1, "ç", "c")
        T1 = Replace(T1, "\", "_")
        T1 = Replace(T1, " ", "_") : T1 = Replace(T1, ",", ".")
        Dim cs1 As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ_abcdefghijklmnopqrstuvwxyz"

        ' Any character outside cs1 is deleted, so the result holds only ASCII letters, digits and
        ' underscores; if nothing is left, "" is returned.
        For Each ch1 As Char In T1 : If InStr(cs1, ch1) = 0 Then T1 = Replace(T1, ch1, "")
        Next : If T1 = "" Then Return ""
        ' Trailing underscores are removed one at a time; a string of only underscores returns "".
        While InStr("_", Mid(T1, Len(T1), 1)) > 0
            T1 = Mid(T1, 1, Len(T1) - 1) : If T1 = "" Then Return ""
        End While

        Return Mid(T1, 1, 250)
    End Function
    ''' <summary>
    ''' "I" is mapped to "ı" and "İ" to "i" before LCase, so "ISIM" becomes "ısım".
    ''' </summary>
    Sub CM_DG1_KUCUK_HARF()
        For Each drow As DataGridViewRow In DG1_ALANLAR.Rows
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "Ğ", "ğ")
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "Ü", "ü")
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "Ş", "ş")
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "İ", "i")
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "Ö", "ö")
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "Ç", "ç")
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "I", "ı")
            drow.Cells(0).Value = LCase(drow.Cells(0).Value)
        Next
        SATIR_ADLARINI_DUZELT_TÜRKÇE()
    End Sub

    ''' <summary>
    ''' Lower-cases every name and then capitalises only the first character of the whole cell:
    ''' "İSİM ADI" becomes "isim adı", then "İsim adı".
    ''' </summary>
    Sub CM_DG1_KUCUK_HARF2()
        For Each drow As DataGridViewRow In DG1_ALANLAR.Rows
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "Ğ", "ğ")
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "Ü", "ü")
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "Ş", "ş")
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "İ", "i")
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "Ö", "ö")
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "Ç", "ç")
            drow.Cells(0).Value = Replace(drow.Cells(0).Value, "I", "ı")
            drow.Cells(0).Value = LCase(drow.Cells(0).Value)
        Next


        For Each drow As DataGridViewRow In DG1_ALANLAR.Rows
            ' A leading "i" is turned into "İ" before UCase so the dotted capital is kept; Mid
            ' with a length past the end returns just the remaining characters.
            drow.Cells(0).Value = UCase(Replace(Mid(drow.Cells(0).Value, 1, 1), "i", "İ")) & Mid(drow.Cells(0).Value, 2, Len(drow.Cells(0).Value))
        Next

        SATIR_ADLARINI_DUZELT_TÜRKÇE()
    End Sub
    Sub CM_DG1_ALANLAR_YAPISTIR()

        ' Unlike the grid cleanup, underscores are kept here because there is no
        ' underscore-to-space step.
        Dim alinacaklar As Char() = " 0123456789ABCÇDEFGĞHIİJKLMNOÖPQRSŞTUÜVWXYZabcçdefgğhıijklmnoöpqrsştuüvwxyz_".ToArray
        Dim listeye As New ArrayList
        Dim yapistir0 As String
        yapistir0 = Clipboard.GetText
        ' Tabs and commas are treated as line breaks, so a copied spreadsheet range or a comma
        ' list both yield one name per entry.
        yapistir0 = Replace(yapistir0, Chr(9), vbCrLf)
        yapistir0 = Replace(yapistir0, ",", vbCrLf)
        ' Five passes collapse runs of blank lines so fewer empty entries come out of Split.
        For i = 1 To 5 : yapistir0 = Replace(yapistir0, vbCrLf & vbCrLf, vbCrLf) : Next

        listeye = New ArrayList(Split(yapistir0, vbCrLf))

        For sno As Integer = 0 To listeye.Count - 1
            ' Lone CR or LF characters left inside an entry after splitting on CRLF are deleted.
            listeye.Item(sno) = Replace(listeye.Item(sno), vbLf, "") : listeye.Item(sno) = Replace(listeye.Item(sno), vbCr, "")
            listeye.Item(sno) = Replace(listeye.Item(sno), vbLf, "") : listeye.Item(sno) = Replace(listeye.Item(sno), vbCr, "")
        Next


        Dim listeye1 As New ArrayList

        For Each str1 As String In listeye

            ' As in the grid cleanup, a Nothing entry here is skipped rather than ending the sub.
            If IsNothing(str1) Then Continue For
            Dim teksir As String = str1
            For Each chr1 As Char In teksir
                If alinacaklar.Contains(chr1) Then
                Else
                    str1 = Replace(str1, chr1, "")
                End If
            Next
            For i1 = 1 To 3
                str1 = Replace(str1, "  ", " ")
            Next
            str1 = Trim(str1)
            If str1 <> "" Then
                If listeye1.Contains(str1) = False Then
                    listeye1.Add(str1)
                Else

                End If
            End If
        Next

        Dim temizle1() As Char = " 0123456789_-".ToArray
        For no1 As Integer = 0 To listeye1.Count - 1
            ' Unlike the grid cleanup, this loop has no pass limit and its set includes the space;
            ' "_12AD" goes to "12AD", "2AD", then "AD".
            Do While temizle1.Contains(Mid(listeye1.Item(no1), 1, 1))
                If listeye1.Item(no1).ToString.Length = 1 Then
                    listeye1.Item(no1) = ""
                End If
                If listeye1.Item(no1).ToString.Length > 1 Then
                    listeye1.Item(no1) = Mid(listeye1.Item(no1), 2, listeye1.Item(no1).ToString.Length)
                    listeye1.Item(no1) = Mid(listeye1.Item(no1), 1, 64)
                End If
            Loop
        Next
        DG1_ALANLAR.Rows.Clear()

        ' RowTemplate height only affects rows added afterwards, so it is set before the rows are
        ' added.
        DG1_ALANLAR.RowTemplate.Height = 32

        For Each str1 In listeye1
            If Trim(str1) <> "" Then
                DG1_ALANLAR.Rows.Add(str1)
            End If
        Next

        DG1_ALANLAR.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

    End Sub

    ''' <summary>
    ''' Each row's cell values are joined by tabs, one line per row, so the text pastes into a
    ''' spreadsheet as columns; the same text is shown in KODGÖSTER_KOPYALANIR with a suggested file
    ''' name, and FORM_CALL is set to this form's name.
    ''' </summary>
    Sub KOPYALA_DG1()
        Dim sb As New Text.StringBuilder()
        Dim alanlar9 As New ArrayList
        For Each row As DataGridViewRow In DG1_ALANLAR.Rows
            alanlar9 = New ArrayList
            For Each cell As DataGridViewCell In row.Cells
                alanlar9.Add(cell.Value)
            Next
            sb.AppendLine(Join(alanlar9.ToArray, Chr(9)))
        Next row
        Clipboard.SetText(sb.ToString)

        KODGÖSTER_KOPYALANIR.RichTextBox1.Text = sb.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = "SÜTUN ADLARI.DOC"
        KODGÖSTER_KOPYALANIR.RENKLE()
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        KODGÖSTER_KOPYALANIR.Show()
    End Sub


End Class
