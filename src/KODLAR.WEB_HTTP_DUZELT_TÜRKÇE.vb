' Holds a set of functions on the form that each return a code snippet as text rather than run it.
' Every function builds a new Collection whose first item is the snippet's title and whose later
' items are the snippet's source lines, one per item and in order. Blank items keep the snippet's
' blank lines. The functions share no state and can be called in any order. The snippets cover web
' requests, cleaning up names, opening forms by name, reading a remote RTF file, opening links,
' and an Excel macro.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    Function WEB_GET_POST_KAYIT_EKLE()
        Dim ARRAY As New Collection

        ' The first item holds only the title and is not a line of code. Every other function here
        ' follows the same layout, and each item is a one-element String array.
        ARRAY.Add({"WEB_GET_POST_KAYIT_EKLE"})
        ARRAY.Add({"Imports System.Net"})
        ARRAY.Add({"Imports System.IO"})
        ARRAY.Add({"Imports System.Text"})
        ARRAY.Add({""})
        ARRAY.Add({"Sub WEB_GET_KAYIT_EKLE()"})
        ' The stored GET snippet sends its form values in the query string and shows the whole
        ' response body in RichTextBox1.
        ARRAY.Add({"Dim istek As WebRequest = WebRequest.Create( _"})
        ARRAY.Add({"""http://www.ornek.example/db/MESAJ/ekleform.php?AD_SOYAD=TEST23&SORU1=SORUNUZ"")"})
        ARRAY.Add({"Dim cevap As WebResponse = istek.GetResponse()"})
        ARRAY.Add({""})
        ARRAY.Add({"Dim data As StreamReader"})
        ARRAY.Add({"data = New StreamReader(cevap.GetResponseStream())"})
        ARRAY.Add({"RichTextBox1.Text = data.ReadToEnd()"})
        ARRAY.Add({"End Sub"})
        ARRAY.Add({""})
        ARRAY.Add({"Sub WEB_POST_KAYIT_EKLE()"})
        ARRAY.Add({"Dim istek As WebRequest = WebRequest.Create(""http://www.ornek.example/depo/mesaj/ekleform.php"")"})
        ARRAY.Add({"istek.Method = ""POST"""})
        ' In the stored POST snippet, the values are UTF-8 encoded, and ContentLength is set to
        ' the byte count before the body is written. For this ASCII text that count is 29, one
        ' byte per character.
        ARRAY.Add({"Dim Veri As String = ""AD_SOYAD=TEST24&SORU1=SORUNUZ"""})
        ARRAY.Add({"Dim veridizisi As Byte() = Encoding.UTF8.GetBytes(Veri)"})
        ARRAY.Add({"istek.ContentType = ""application/x-www-form-urlencoded"""})
        ARRAY.Add({"istek.ContentLength = veridizisi.Length"})
        ARRAY.Add({"Dim VeriGonderimi As Stream = istek.GetRequestStream()"})
        ARRAY.Add({"VeriGonderimi.Write(veridizisi, 0, veridizisi.Length)"})
        ' The request stream has to be closed before GetResponse is called, because WebRequest
        ' sends the request only after its body is complete.
        ARRAY.Add({"VeriGonderimi.Close()"})
        ARRAY.Add({"Dim cevap As WebResponse = istek.GetResponse()"})
        ARRAY.Add({"VeriGonderimi = cevap.GetResponseStream"})
        ARRAY.Add({""})
        ARRAY.Add({"Dim oku As New StreamReader(VeriGonderimi)"})
        ARRAY.Add({"Dim okunanveri As String = oku.ReadToEnd"})
        ARRAY.Add({"RichTextBox1.Text = okunanveri"})
        ARRAY.Add({"cevap.Close()"})
        ARRAY.Add({"VeriGonderimi.Close()"})
        ARRAY.Add({"oku.Close()"})
        ARRAY.Add({"End Sub"})

        Return ARRAY
    End Function

    Function DG1_SATIR_ADLARINI_DUZELT_TÜRKÇE()
        Dim ARRAY As New Collection

        ' The stored sub rebuilds the DG1_ALANLAR grid. It reads column 0 of every row, cleans
        ' each value, drops duplicates, and refills the grid.
        ARRAY.Add({"DG1_SATIR_ADLARINI_DUZELT_TÜRKÇE"})
        ARRAY.Add({"Sub DG1_SATIR_ADLARINI_DUZELT_TÜRKÇE()"})
        ARRAY.Add({"Dim DGV As DataGridView = DG1_ALANLAR"})
        ARRAY.Add({"Dim A1 As New ArrayList"})
        ARRAY.Add({"REM TABLODAN ALANLARI ARRAYLIST DİZİSİNE OKUMA"})
        ARRAY.Add({"For Each R As DataGridViewRow In DGV.Rows"})
        ' Underscores become spaces here, and the spaces are removed again later. For example,
        ' "1_ad soyad" becomes "1 ad soyad", then "1adsoyad", and finally "adsoyad" once the
        ' leading digit is stripped.
        ARRAY.Add({"A1.Add(Replace(R.Cells(0).Value, ""_"", "" ""))"})
        ARRAY.Add({"Next"})
        ARRAY.Add({"On Error Resume Next"})
        ARRAY.Add({"Dim HARFKABUL() As Char = "" "" & ""0123456789ABCÇDEFGĞHIİJKLMNOÖPQRSŞTUÜVWXYZabcçdefgğhıijklmnoöpqrsştuüvwxyz_"".ToArray"})
        ARRAY.Add({""})
        ARRAY.Add({"REM LİSTEDE OLMAYAN KARAKTERLERİN VE ÇİFT ALANLARIN ATILMASI"})
        ARRAY.Add({"Dim A2 As New ArrayList"})
        ARRAY.Add({"For Each R As String In A1"})
        ' A cell with no value ends the whole sub at this point, so the grid is left as it was.
        ARRAY.Add({"If R Is Nothing Then Exit Sub"})
        ARRAY.Add({"For Each S As Char In R.ToArray"})
        ARRAY.Add({"If HARFKABUL.Contains(S) = False Then"})
        ARRAY.Add({"R = Replace(R, S, """")"})
        ARRAY.Add({"End If"})
        ARRAY.Add({"Next S"})
        ' Replace already removes every space in one pass. The repeats therefore leave the value
        ' unchanged, and no spaces remain inside the stored names.
        ARRAY.Add({"For b = 1 To 3 : R = Replace(R, "" "", """") : Next b"})
        ARRAY.Add({"R = Trim(R)"})
        ARRAY.Add({""})
        ARRAY.Add({"If R <> """" Then"})
        ARRAY.Add({"If A2.Contains(R) = False Then A2.Add(R)"})
        ARRAY.Add({"End If"})
        ARRAY.Add({"Next R"})
        ARRAY.Add({""})
        ARRAY.Add({"Dim SOLDA_YASAK() As Char = ""0123456789-_"""})
        ARRAY.Add({"REM SOLDAKİ SAYILARI KALDIRMA"})
        ARRAY.Add({"For r = 0 To A2.Count - 1"})
        ARRAY.Add({"For s = 1 To A2(r).ToString.Length"})
        ' Each pass drops one leading digit, hyphen or underscore and then cuts the value to 64
        ' characters. The loop runs at most as many times as the value's starting length, so
        ' "12AB" becomes "2AB" and then "AB".
        ARRAY.Add({"If SOLDA_YASAK.Contains(Mid(A2(r), 1, 1)) = True Then"})
        ARRAY.Add({"If A2(r).ToString.Length = 1 Then"})
        ARRAY.Add({"A2(r) = """""})
        ARRAY.Add({"End If"})
        ARRAY.Add({"If A2(r).ToString.Length > 1 Then"})
        ARRAY.Add({"A2(r) = Mid(A2(r), 2, A2(r).ToString.Length)"})
        ARRAY.Add({"A2(r) = Mid(A2(r), 1, 64)"})
        ARRAY.Add({"End If"})
        ARRAY.Add({"End If"})
        ARRAY.Add({"Next s"})
        ARRAY.Add({"Next r"})
        ARRAY.Add({""})
        ARRAY.Add({"REM ALANLADI DATAGRIDVIEW TABLOSUNA YĞKLEME"})
        ARRAY.Add({"DGV.Rows.Clear()"})
        ARRAY.Add({"For Each r In A2"})
        ' Values that ended up empty after stripping are not added back to the grid.
        ARRAY.Add({"If Trim(r) <> """" Then DGV.Rows.Add(r)"})
        ARRAY.Add({"Next"})
        ARRAY.Add({"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        ARRAY.Add({"End Sub"})

        Return ARRAY
    End Function
    Function DOSYA_ADI_DUZELT_TÜRKÇE()
        Dim ARRAY As New Collection

        ARRAY.Add({"DOSYA_ADI_DUZELT_TÜRKÇE"})
        ' The stored function keeps only letters (Turkish letters included), digits, underscore
        ' and space, then trims the result.
        ARRAY.Add({"Function DOSYA_ADI_DUZELT_TÜRKÇE(DOSYAADI As String) As String"})
        ARRAY.Add({"REM LİSTEDE OLMAYAN KARAKTERLERİN VE ÇİFT ALANLARIN ATILMASI"})
        ARRAY.Add({"Dim HARFKABUL() As Char = ""0123456789ABCÇDEFGĞHIİJKLMNOÖPQRSŞTUÜVWXYZabcçdefgğhıijklmnoöpqrsştuüvwxyz_ "".ToArray"})
        ARRAY.Add({"For Each S As Char In DOSYAADI.ToArray"})
        ARRAY.Add({"If HARFKABUL.Contains(S) = False Then"})
        ARRAY.Add({"DOSYAADI = Replace(DOSYAADI, S, """")"})
        ARRAY.Add({"End If"})
        ARRAY.Add({"Next S"})
        ARRAY.Add({"For T = 1 To 3"})
        ARRAY.Add({"DOSYAADI = Replace(DOSYAADI, "" "", "" "")"})
        ARRAY.Add({"Next T"})
        ARRAY.Add({"DOSYAADI = Trim(DOSYAADI)"})
        ARRAY.Add({""})
        ARRAY.Add({"REM SOLDAKİ SAYILARI KALDIRMA"})
        ARRAY.Add({"Dim SOLDA_RED() As Char = "" 0123456789-_"""})
        ' Leading spaces, digits, hyphens and underscores are removed one at a time until a
        ' character outside that set appears. For example, "01_rapor" becomes "1_rapor", then
        ' "_rapor", then "rapor". If only one such character is left, the function returns "".
        ARRAY.Add({"For r = 1 To DOSYAADI.Length"})
        ARRAY.Add({"If SOLDA_RED.Contains(Mid(DOSYAADI, 1, 1)) = True Then"})
        ARRAY.Add({"If DOSYAADI.ToString.Length = 1 Then"})
        ARRAY.Add({"DOSYAADI = """""})
        ARRAY.Add({"Return DOSYAADI"})
        ARRAY.Add({"ElseIf DOSYAADI.ToString.Length > 1 Then"})
        ARRAY.Add({"DOSYAADI = Mid(DOSYAADI, 2, DOSYAADI.ToString.Length)"})
        ARRAY.Add({"DOSYAADI = Mid(DOSYAADI, 1, 64)"})
        ARRAY.Add({"End If"})
        ARRAY.Add({"Else"})
        ARRAY.Add({"Exit For"})
        ARRAY.Add({"End If"})
        ARRAY.Add({"Next r"})
        ARRAY.Add({""})
        ARRAY.Add({"Return DOSYAADI"})
        ARRAY.Add({"End Function"})

        Return ARRAY
    End Function
    Function FORM_GÖSTER()
        Dim ARRAY As New Collection

        ARRAY.Add({"FORM_GÖSTER"})
        ARRAY.Add({"Function FORM_GÖSTER(FORMADI As String) As Collection"})
        ARRAY.Add({"Dim F1 As New Collection"})
        ' The stored function scans every type in the running assembly. It keeps those whose
        ' direct base type is named "Form", so a form that inherits from another custom form is
        ' not picked up.
        ARRAY.Add({"For Each t As Type In Me.GetType().Assembly.GetTypes()"})
        ARRAY.Add({"If Not t.BaseType Is Nothing Then"})
        ARRAY.Add({"If t.BaseType.Name = ""Form"" Then"})
        ' Each matching form is created with its parameterless constructor and stored under its
        ' type name. This happens for every form found, not just the one requested.
        ARRAY.Add({"F1.Add(CType(Activator.CreateInstance(t), Form), t.Name)"})
        ARRAY.Add({"End If"})
        ARRAY.Add({"End If"})
        ARRAY.Add({"Next"})
        ' Only the form whose name matches is shown, and it opens modally. The collection of all
        ' created forms is returned either way.
        ARRAY.Add({"If F1.Contains(FORMADI) = True Then F1(FORMADI).showdialog"})
        ARRAY.Add({"Return F1"})
        ARRAY.Add({"End Function"})

        Return ARRAY
    End Function

    Function HTTP_OKU()
        Dim ARRAY As New Collection

        ARRAY.Add({"HTTP_OKU"})
        ARRAY.Add({"Function HTTP_OKU() As String"})
        ' The stored function downloads the RTF file and returns its whole text. Any exception
        ' during the download is caught, and a short RTF message is returned instead.
        ARRAY.Add({"Try"})
        ARRAY.Add({"Dim LINK As String = ""http://www.ornek.example/depo/02-VB_NET/DUYURULAR/DUYURU.Rtf"""})
        ARRAY.Add({"Dim REQUEST As WebRequest = WebRequest.Create(LINK)"})
        ARRAY.Add({"Dim RESPONSE As HttpWebResponse = CType(REQUEST.GetResponse(), HttpWebResponse)"})
        ARRAY.Add({"Dim DATASTREAM As Stream = RESPONSE.GetResponseStream"})
        ARRAY.Add({"Dim READER As New StreamReader(DATASTREAM)"})
        ARRAY.Add({"Dim STRDATA As String = READER.ReadToEnd"})
        ARRAY.Add({"Return STRDATA"})
        ARRAY.Add({"'Dim A1 As New ArrayList"})
        ARRAY.Add({"'Do While READER.EndOfStream = False"})
        ARRAY.Add({"' A1.Add(READER.ReadLine)"})
        ARRAY.Add({"'Loop"})
        ARRAY.Add({"'Return A1"})
        ARRAY.Add({""})
        ARRAY.Add({"Catch ex As Exception"})
        ARRAY.Add({"Return ""{\rtf1 DUYURULAR ALINAMADI... http://www.ornek.example/depo/02-VB_NET/DUYURULAR/DUYURU.Rtf}"""})
        ARRAY.Add({"End Try"})
        ARRAY.Add({""})
        ARRAY.Add({"Return ""{\rtf1}"""})
        ARRAY.Add({"End Function"})

        Return ARRAY
    End Function

    Function RichTextBox1_LinkClicked() Handles RichTextBox1.LinkClicked
        Dim ARRAY As New Collection

        ' The stored handlers turn on URL detection when the form loads. When a link is clicked,
        ' its text is passed to explorer through Shell in a maximized window.
        ARRAY.Add({"RichTextBox1_LinkClicked"})
        ARRAY.Add({"Sub Form1_Load() Handles MyBase.Load"})
        ARRAY.Add({"RichTextBox1.DetectUrls = True"})
        ARRAY.Add({"End Sub"})
        ARRAY.Add({""})
        ARRAY.Add({"Private Sub RichTextBox1_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles RichTextBox1.LinkClicked"})
        ARRAY.Add({"Shell(""explorer "" & e.LinkText, AppWinStyle.MaximizedFocus)"})
        ARRAY.Add({"End Sub"})

        Return ARRAY
    End Function


    Function EXCELDE_ÖDEVSAYIMI_İSİM_KISALTMA_YAZILIMI()
        Dim ARRAY As New Collection

        ARRAY.Add({"EXCELDE_ÖDEVSAYIMI_İSİM_KISALTMA_YAZILIMI"})
        ARRAY.Add({"Sub EXCELDE_ÖDEVSAYIMI_İSİM_KISALTMA_YAZILIMI()"})
        ARRAY.Add({"Rem ÖDEVLER A2 HÜCRESİNE YAPIŞTIRILMALIDIR"})
        ARRAY.Add({"Rem *** YAZAN KEMAL AKSOY*** 2023-12-27***"})
        ' The stored Excel macro expects the homework entries to be pasted starting at A2. Running
        ' both replacements twice collapses one or two spaces on either side of a dash, so "ALİ
        ' -ÖDEV" becomes "ALİ -ÖDEV" and then "ALİ-ÖDEV".
        ARRAY.Add({"For R = 1 To 2"})
        ARRAY.Add({"Range(""A1:D"" & ActiveSheet.UsedRange.Rows.Count).Replace What:="" -"", _"})
        ARRAY.Add({"Replacement:=""-"", LookAt:=xlPart, _"})
        ARRAY.Add({"SearchOrder:=xlByRows, MatchCase:=False, _"})
        ARRAY.Add({"SearchFormat:=False, ReplaceFormat:=False"})
        ARRAY.Add({""})
        ARRAY.Add({"Range(""A1:D"" & ActiveSheet.UsedRange.Rows.Count).Replace What:=""- "", _"})
        ARRAY.Add({"Replacement:=""-"", LookAt:=xlPart, _"})
        ARRAY.Add({"SearchOrder:=xlByRows, MatchCase:=False, _"})
        ARRAY.Add({"SearchFormat:=False, ReplaceFormat:=False"})
        ARRAY.Add({"Next"})
        ARRAY.Add({""})
        ARRAY.Add({""})
        ARRAY.Add({""})
        ' Column A is sorted in ascending order with row 1 treated as the header, and then borders
        ' are drawn around A:D.
        ARRAY.Add({"Columns(""A:A"").Sort Key1:=Range(""A1:A"" & ActiveSheet.UsedRange.Rows.Count), _"})
        ARRAY.Add({"Order1:=xlAscending, Header:=xlYes"})
        ARRAY.Add({"Range(""A1:D"" & ActiveSheet.UsedRange.Rows.Count + 1).Borders.LineStyle = xlContinuous"})
        ARRAY.Add({""})
        ARRAY.Add({"On Error Resume Next"})
        ARRAY.Add({""})
        ARRAY.Add({"Dim A As Workbook, C1 As New Collection, C2 As New Collection"})
        ARRAY.Add({"Set BEN = Excel.ActiveSheet"})
        ' MsgBox returns 6 for Yes and 7 for No. These are the two values checked in the loop
        ' below.
        ARRAY.Add({"CEVAP = MsgBox(""İSİMLER KISALTILSIN MI?"", vbYesNo, ""UYARI"")"})
        ARRAY.Add({"For R = 2 To BEN.UsedRange.Rows.Count"})
        ARRAY.Add({"METİN = UCase(Trim(BEN.Cells(R, 1)))"})
        ARRAY.Add({"İSİM = Split(METİN, ""-"")(0)"})
        ARRAY.Add({"SATIR = Split(METİN, ""-"")"})
        ARRAY.Add({"ADLAR = Split(Trim(İSİM), "" "")"})
        ARRAY.Add({""})
        ARRAY.Add({""})
        ARRAY.Add({"If CEVAP = 6 Then"})
        ARRAY.Add({"KISAISIM = """""})
        ' Every word of the name part except the last is cut to its initial plus a dot, and the
        ' dash-separated parts are added back afterwards. For example, "AHMET CAN YILMAZ-ÖDEV1"
        ' becomes "A.C.YILMAZ-ÖDEV1".
        ARRAY.Add({"For s = 0 To UBound(ADLAR) - 1"})
        ARRAY.Add({"KISAISIM = KISAISIM & Mid(ADLAR(s), 1, 1) & "".""" })
        ARRAY.Add({"Next s"})
        ARRAY.Add({"KISAISIM = KISAISIM & ADLAR(UBound(ADLAR))"})
        ARRAY.Add({"For T = 1 To UBound(SATIR)"})
        ARRAY.Add({"KISAISIM = KISAISIM & ""-"" & SATIR(T)"})
        ARRAY.Add({"Next T"})
        ARRAY.Add({"C1.Add KISAISIM"})
        ARRAY.Add({"ElseIf CEVAP = 7 Then"})
        ARRAY.Add({"C1.Add METİN"})
        ARRAY.Add({"End If"})
        ARRAY.Add({"Next R"})
        ARRAY.Add({""})
        ARRAY.Add({"Cells(1, 2) = ""ÖDEVLER"""})
        ARRAY.Add({"For R = 1 To C1.Count"})
        ARRAY.Add({"Cells(R + 1, 2) = C1(R)"})
        ARRAY.Add({"Next"})
        ARRAY.Add({"On Error Resume Next"})
        ARRAY.Add({"For R = 1 To C1.Count"})
        ' The entries are grouped by the text before the first dash. Because errors are ignored,
        ' adding a second collection under an existing key fails silently, so the entry goes into
        ' the group that already exists.
        ARRAY.Add({"Key = Trim(Split(C1(R), ""-"")(0))"})
        ARRAY.Add({"C2.Add New Collection, Key"})
        ARRAY.Add({"C2(Key).Add C1(R)"})
        ARRAY.Add({"Next"})
        ARRAY.Add({""})
        ARRAY.Add({"RR = 1"})
        ARRAY.Add({"Cells(1, 3) = ""ÖDEVLER"""})
        ARRAY.Add({"Cells(1, 4) = ""TOPLAM"""})
        ' Only the first entry of each group is written. Column C gets its name part and column D
        ' gets the group's size, so each name appears once with its homework count.
        ARRAY.Add({"For R = 1 To C2.Count"})
        ARRAY.Add({"For s = 1 To C2(R).Count"})
        ARRAY.Add({"RR = RR + 1"})
        ARRAY.Add({"Cells(RR, 3) = Split(C2(R)(s), ""-"")(0)"})
        ARRAY.Add({"Cells(RR, 4) = C2(R).Count"})
        ARRAY.Add({"Exit For"})
        ARRAY.Add({"Next s"})
        ARRAY.Add({"Next R"})
        ARRAY.Add({"Columns().AutoFit"})
        ' Column A, which holds the raw pasted text, is hidden, leaving the cleaned list in B and
        ' the totals in C and D visible.
        ARRAY.Add({"Range(""A:A"").EntireColumn.Hidden = True"})
        ARRAY.Add({"Columns(""B:B"").ColumnWidth = 60"})
        ARRAY.Add({"End Sub"})

        Return ARRAY
    End Function

End Class
