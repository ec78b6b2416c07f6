' Builds ready-to-paste code and spreadsheet snippets. Each function returns a Collection whose
' first item is the snippet's title and whose later items are its text lines, with every item a
' one-element string array. Two functions hold a VB.NET GDI+ routine for drawing rotated text, two
' hold tab-separated spreadsheet rows with Turkish-locale Excel formulas, and three hold Office
' VBA macros for Excel and Word. The functions share no state and can be called in any order. The
' code text is only stored as strings here, so these methods neither compile nor run it.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports A = VBNET.AnimatedText
Imports VB = Microsoft.VisualBasic

Partial Public Class KODLAR
    Inherits Form

#Region "CİZİM KODLARI"


    REM *************************************
    '********(METNİ SOL ALT KÖŞEYE GÖRE YAZAR)
    ' *****VE VERİLECEK DERECE AÇIYA GÖRE
    ' ****YATAYDA METNİ ÇEVİRME KODU******
    REM *************************************
    Function TEXT_ROTATED_BL() As Object
        ' Each item after the title is one line of the emitted Sub. Quotes inside the text are
        ' doubled, so the generated code reads METIN As String = "VBNET".
        Dim Q As New Collection
        Q.Add({"TEXT_ROTATED_BL"})
        Q.Add({"Sub TEXT_ROTATED_BL("})
        Q.Add({"CIZ As Graphics, _"})
        Q.Add({"Optional PB As PictureBox = Nothing,"})
        Q.Add({"Optional METIN As String = ""VBNET"", _"})
        Q.Add({"Optional ACI As Double = 0, _"})
        Q.Add({"Optional X1 As Integer = 0, Optional Y1 As Integer = 0, _"})
        Q.Add({"Optional MC As String = ""MC"", _"})
        Q.Add({"Optional FONTADI As String = ""ARIAL"", _"})
        Q.Add({"Optional FONTSIZE As Single = 12, _"})
        Q.Add({"Optional RENK As Brush = Nothing, _"})
        Q.Add({"Optional FONT_STYLE As FontStyle = FontStyle.Regular"})
        Q.Add({")"})
        Q.Add({"REM ***WRITTEN BY VALRITIA VELLEDEX***25/8/2022***"})
        Q.Add({"Dim FORMAT As New StringFormat"})
        ' MC is a two-letter code. The first letter picks the vertical alignment (M middle, T top,
        ' B bottom) and the second the horizontal one (C, L, R). Any other letter leaves that axis
        ' at the StringFormat default, Near. With the default "MC" the text is centred on the
        ' anchor, while "BR" puts the anchor at the text's bottom-right corner.
        Q.Add({"If Mid(MC, 1, 1) = ""M"" Then FORMAT.LineAlignment = StringAlignment.Center"})
        Q.Add({"If Mid(MC, 1, 1) = ""T"" Then FORMAT.LineAlignment = StringAlignment.Near"})
        Q.Add({"If Mid(MC, 1, 1) = ""B"" Then FORMAT.LineAlignment = StringAlignment.Far"})
        Q.Add({"If Mid(MC, 2, 1) = ""C"" Then FORMAT.Alignment = StringAlignment.Center"})
        Q.Add({"If Mid(MC, 2, 1) = ""L"" Then FORMAT.Alignment = StringAlignment.Near"})
        Q.Add({"If Mid(MC, 2, 1) = ""R"" Then FORMAT.Alignment = StringAlignment.Far"})
        Q.Add({""})
        Q.Add({"REM *** BY VALRITIA VELLEDEX (18/08/2022)***"})
        Q.Add({"If RENK Is Nothing Then RENK = Brushes.Black"})
        Q.Add({""})
        ' Saving the state before ResetTransform and restoring it at the end lets the Sub ignore
        ' any transform the caller had set and still hand the Graphics back unchanged.
        Q.Add({"Dim GR = CIZ.Save"})
        Q.Add({"CIZ.ResetTransform()"})
        ' Y1 counts upward from the bottom edge, so a 200 px high PictureBox with Y1 = 50 puts the
        ' anchor at y = 150. Without PB the bottom is row 0.
        Q.Add({"CIZ.TranslateTransform(X1, If(PB Is Nothing, 0, PB.Height) - Y1)"})
        ' With y growing downward, a positive GDI+ angle turns clockwise on screen. Negating ACI
        ' makes a positive angle turn the text counterclockwise, so ACI = 90 makes the text read
        ' upward from the anchor.
        Q.Add({"CIZ.RotateTransform(-ACI)"})
        Q.Add({"Using FNT As New Font(FONTADI, FONTSIZE, FONT_STYLE)"})
        ' Drawing at (0, 0) puts the text at the translated anchor, aligned around it by FORMAT
        ' and rotated about that point.
        Q.Add({"CIZ.DrawString(METIN, FNT, RENK, 0, 0, FORMAT)"})
        Q.Add({"End Using"})
        Q.Add({"FORMAT.Dispose()"})
        Q.Add({"CIZ.Restore(GR)"})
        Q.Add({"End Sub"})
        Return Q
    End Function
    REM *************************************
    '********(METNİ RESMİN ORTASINA GÖRE YAZAR)
    ' *****VE VERİLECEK DERECE AÇIYA GÖRE
    ' ****YATAYDA METNİ ÇEVİRME KODU******
    REM *************************************
    Function TEXT_ROTATED_MC() As Object
        Dim Q As New Collection
        Q.Add({"TEXT_ROTATED_MC"})
        Q.Add({"Sub TEXT_ROTATED_MC("})
        Q.Add({"CIZ As Graphics, _"})
        Q.Add({"Optional PB As PictureBox = Nothing,"})
        Q.Add({"Optional METIN As String = ""VBNET"", _"})
        Q.Add({"Optional ACI As Double = 0, _"})
        Q.Add({"Optional X1 As Integer = 0, Optional Y1 As Integer = 0, _"})
        Q.Add({"Optional MC As String = ""MC"", _"})
        Q.Add({"Optional FONTADI As String = ""ARIAL"", _"})
        Q.Add({"Optional FONTSIZE As Single = 12, _"})
        Q.Add({"Optional RENK As Brush = Nothing, _"})
        Q.Add({"Optional FONT_STYLE As FontStyle = FontStyle.Regular"})
        Q.Add({")"})
        Q.Add({"REM ***WRITTEN BY VALRITIA VELLEDEX***25/8/2022***"})
        Q.Add({"Dim FORMAT As New StringFormat"})
        Q.Add({"If Mid(MC, 1, 1) = ""M"" Then FORMAT.LineAlignment = StringAlignment.Center"})
        Q.Add({"If Mid(MC, 1, 1) = ""T"" Then FORMAT.LineAlignment = StringAlignment.Near"})
        Q.Add({"If Mid(MC, 1, 1) = ""B"" Then FORMAT.LineAlignment = StringAlignment.Far"})
        Q.Add({"If Mid(MC, 2, 1) = ""C"" Then FORMAT.Alignment = StringAlignment.Center"})
        Q.Add({"If Mid(MC, 2, 1) = ""L"" Then FORMAT.Alignment = StringAlignment.Near"})
        Q.Add({"If Mid(MC, 2, 1) = ""R"" Then FORMAT.Alignment = StringAlignment.Far"})
        Q.Add({""})
        Q.Add({"REM *** BY VALRITIA VELLEDEX (18/08/2022)***"})
        Q.Add({"If RENK Is Nothing Then RENK = Brushes.Black"})
        Q.Add({""})
        Q.Add({"Dim GR = CIZ.Save"})
        Q.Add({"CIZ.ResetTransform()"})
        ' The anchor is the PictureBox centre moved X1 right and Y1 up, using integer division. A
        ' 300 × 200 box with X1 = 10 and Y1 = 20 gives (160, 80). Without PB the origin is the
        ' top-left corner.
        Q.Add({"CIZ.TranslateTransform(X1 + If(PB Is Nothing, 0, PB.Width \ 2), If(PB Is Nothing, 0, PB.Height \ 2) - Y1)"})
        Q.Add({"CIZ.RotateTransform(-ACI)"})
        Q.Add({"Using FNT As New Font(FONTADI, FONTSIZE, FONT_STYLE)"})
        Q.Add({"CIZ.DrawString(METIN, FNT, RENK, 0, 0, FORMAT)"})
        Q.Add({"End Using"})
        Q.Add({"FORMAT.Dispose()"})
        Q.Add({"CIZ.Restore(GR)"})
        Q.Add({"End Sub"})
        Return Q
    End Function
#End Region

#Region "EXCEL KODLARI"

    Function EXCEL_CARİ_TAKİP() As Object
        Dim Q As New Collection
        Q.Add({"EXCEL_CARİ_TAKİP"})
        ' The header and the sample row are single tab-joined strings, so pasting them fills
        ' columns A to H: date, account name, debt, payment, running debt, running payment,
        ' balance and note.
        Q.Add({"TARİH" & vbTab & "CARİ ADI" & vbTab & "BORÇ" & vbTab & "ÖDEME" & vbTab & "TOP BORÇ" & vbTab & "TOP ÖDEME" & vbTab & "KALAN" & vbTab & "AÇIKLAMA"})
        ' ETOPLA, DOLAYLI and SATIR are the Turkish names of SUMIF, INDIRECT and ROW. The summed
        ' range always runs from row 2 to the formula's own row, while the criterion B2 stays
        ' relative. After filling down, each row therefore totals only the earlier and current
        ' rows of the same account: two MR1 rows with debts 100 and 50 show 150 on the second. The
        ' leading tab leaves the date empty.
        Q.Add({vbTab & "MR1" & vbTab & "100" & vbTab & "100" & vbTab & "=ETOPLA(DOLAYLI(""B2""):DOLAYLI(""B""&SATIR());B2;DOLAYLI(""C2""):DOLAYLI(""C""&SATIR()))" & vbTab & "=ETOPLA(DOLAYLI(""B2""):DOLAYLI(""B""&SATIR());B2;DOLAYLI(""D2""):DOLAYLI(""D""&SATIR()))" & vbTab & "=E2-F2" & vbTab})
        Q.Add({"REM AÇIKLAMA: EXCELE YAPIŞTIR>>>>EKLE>>>TABLO KOMUTUNU UYGULA"})


        Return Q
    End Function

    Function EXCEL_STOK_TAKİP() As Object
        Dim Q As New Collection
        Q.Add({"EXCEL_STOK_TAKİP"})
        Q.Add({"TARİH" & vbTab & "STOK ADI" & vbTab & "GİRİŞ" & vbTab & "ÇIKIŞ" & vbTab & "TOP GİREN" & vbTab & "TOP ÇIKAN" & vbTab & "KALAN" & vbTab & "AÇIKLAMA"})
        ' This uses the same running-total layout as the account sheet, with inflow and outflow
        ' columns for each stock name.
        Q.Add({vbTab & "ST1" & vbTab & "100" & vbTab & "100" & vbTab & "=ETOPLA(DOLAYLI(""B2""):DOLAYLI(""B""&SATIR());B2;DOLAYLI(""C2""):DOLAYLI(""C""&SATIR()))" & vbTab & "=ETOPLA(DOLAYLI(""B2""):DOLAYLI(""B""&SATIR());B2;DOLAYLI(""D2""):DOLAYLI(""D""&SATIR()))" & vbTab & "=E2-F2" & vbTab})
        Q.Add({"REM AÇIKLAMA: EXCELE YAPIŞTIR>>>>EKLE>>>TABLO KOMUTUNU UYGULA"})


        Return Q
    End Function

    Function EXCEL_RESİMLERİ_AL() As Object
        Dim Q As New Collection
        Q.Add({"EXCEL_RESİMLERİ_AL"})
        Q.Add({"Sub EXCEL_RESİMLERİ_AL()"})
        Q.Add({"Dim FSO As Object"})
        Q.Add({"Set FSO = CreateObject(""scripting.filesystemobject"")"})
        Q.Add({"Dim D1 As New Collection"})
        Q.Add({"Dim FD As Office.FileDialog"})
        Q.Add({"Dim file As Variant"})
        Q.Add({""})
        ' The picker allows several files. If the dialog is cancelled, D1 stays empty and the
        ' placement loop does nothing.
        Q.Add({"Set FD = Application.FileDialog(msoFileDialogFilePicker)"})
        Q.Add({"With FD"})
        Q.Add({".Title = ""Please select a folder"""})
        Q.Add({".AllowMultiSelect = True"})
        Q.Add({ ".Filters.Clear"})
        Q.Add({".Filters.Add ""JPG/PNG"", ""*.JPG;*.PNG"""})
        Q.Add({".Filters.Add ""*.*"", ""*.*"""})
        Q.Add({"If .Show = True Then"})
        Q.Add({"For Each file In .SelectedItems"})
        Q.Add({"D1.Add (file)"})
        Q.Add({"Next"})
        Q.Add({"End If"})
        Q.Add({"End With"})
        Q.Add({"Set FD = Nothing"})
        Q.Add({""})
        Q.Add({"Dim R As Integer"})
        Q.Add({"Dim res As Picture"})
        ' Row R receives the R-th chosen file, with its name without extension in column A and the
        ' picture in column B.
        Q.Add({"For R = 1 To D1.Count"})
        Q.Add({"Range(""B"" & R).Select"})
        Q.Add({"Range(""A"" & R).Value = FSO.GetBaseName(D1(R))"})
        Q.Add({"With Range(""B"" & R)"})
        Q.Add({"Set res = ActiveSheet.Pictures.Insert(D1(R))"})
        ' The row height is set to the picture's height before the picture is aligned to the
        ' cell's top and left, so each picture fills its own row. xlMoveAndSize keeps the picture
        ' tied to the cell when rows move or resize.
        Q.Add({".RowHeight = res.Height"})
        Q.Add({"res.Top = .Top"})
        Q.Add({"res.Left = .Left"})
        Q.Add({"res.Placement = xlMoveAndSize"})
        Q.Add({"End With"})
        Q.Add({""})
        Q.Add({"Next"})
        Q.Add({"End Sub"})

        Return Q
    End Function

    Function WORD_RESIM_NO_BOLD() As Object
        Dim Q As New Collection
        Q.Add({"WORD_RESIM_NO_BOLD"})
        Q.Add({"Sub WORD_RESIM_NO_BOLD()"})
        ' Errors are ignored, so for a caption shorter than five words the out-of-range Words
        ' lines are passed over and the loop continues.
        Q.Add({"On Error Resume Next"})

        Q.Add({"Selection.HomeKey Unit:=wdStory"})
        ' The search starts at the document start and stops after 999 matches or when Find reports
        ' no further match, whichever comes first.
        Q.Add({"For R = 1 To 999"})
        Q.Add({""})
        Q.Add({"Selection.Find.ClearFormatting"})
        ' An empty search text combined with a style and Format = True matches the next text in
        ' the "Resim Yazısı" paragraph style.
        Q.Add({"Selection.Find.Style = ActiveDocument.Styles(""Resim Yazısı"")"})
        Q.Add({""})
        Q.Add({"With Selection.Find"})
        Q.Add({".Text = """""})
        Q.Add({".Replacement.Text = """""})
        Q.Add({".Forward = True"})
        Q.Add({".Wrap = wdFindStop"})
        Q.Add({".Format = True"})
        Q.Add({".MatchCase = False"})
        Q.Add({".MatchWholeWord = False"})
        Q.Add({".MatchWildcards = False"})
        Q.Add({".MatchSoundsLike = False"})
        Q.Add({".MatchAllWordForms = False"})
        Q.Add({"End With"})
        Q.Add({"Selection.Find.Execute"})
        Q.Add({"If Selection.Find.Found = False Then Exit For"})
        Q.Add({"Selection.Words(1).Bold = True"})
        Q.Add({"Selection.Words(2).Bold = True"})
        Q.Add({"Selection.Words(3).Bold = True"})
        Q.Add({"Selection.Words(4).Bold = True"})
        Q.Add({"Selection.Words(5).Bold = True"})
        ' Collapsing to the end moves the selection past the match, so the next Find continues
        ' after it instead of matching it again.
        Q.Add({"Selection.Collapse wdCollapseEnd"})
        Q.Add({"Next"})
        Q.Add({"End Sub"})
        Q.Add({""})

        Q.Add({""})

        Return Q
    End Function

    ' EXCEL'DE FİLTRE UYGULANIR, GÖRÜNEN SATIRLAR TXT DOSYALARINA YAZILIR
    Function EXCEL_FİLTER_OGR_FILTER_SAVE_FILE() As Object
        ' The generated macro writes one text file per person listed in a survey sheet, filtering
        ' the sheet to that person's rows and saving the visible rows tab-separated.
        Dim Q As New Collection
        Q.Add({"EXCEL_FİLTER_OGR_FILTER_SAVE_FILE"})
        Q.Add({"Sub EXCEL_FİLTER_OGR_FILTER_SAVE_FILE()"})

        Q.Add({"Rem ANKET ADLARI LİSTESİ A1(ANKET ADLARI)"})
        Q.Add({"Dim A1 As New Collection"})

        Q.Add({"On Error Resume Next"})
        Q.Add({"For Each R In Excel.ActiveSheet.UsedRange.Rows"})
        ' Keying the Collection by the column 9 value makes a repeated value fail to add, and On
        ' Error Resume Next skips it, so each value is stored once.
        Q.Add({"If R.Row <> 1 Then A1.Add R.Cells(1, 9), R.Cells(1, 9)"})
        Q.Add({"Next"})
        Q.Add({""})
        Q.Add({"Rem ÖĞR ÜYESİ ADLARI LİSTESİ A2(AD,SOYAD)"})
        Q.Add({"Dim A2 As New Collection, A3 As New Collection"})
        Q.Add({"For Each R In Excel.ActiveSheet.UsedRange.Rows"})
        Q.Add({"If R.Cells(1, 9) = ""Akademik Danışman Memnuniyet Anketi"" Then"})
        ' Entries are keyed by the column 6 and 7 values joined together, so a repeated pair is
        ' dropped the same way. Each entry keeps columns 6, 7, 1 and 2 at indexes 0 to 3.
        Q.Add({"If R.Row <> 1 Then A2.Add Array(R.Cells(1, 6), R.Cells(1, 7), R.Cells(1, 1), R.Cells(1, 2)), R.Cells(1, 6) & R.Cells(1, 7)"})
        Q.Add({"End If"})
        Q.Add({"Next"})
        Q.Add({""})
        Q.Add({"Dim DIZIN As String"})
        Q.Add({"DIZIN = """""})
        Q.Add({""})
        Q.Add({"For Each R1 In A2"})
        ' The three filters narrow the used range to rows matching this entry's two name columns
        ' and the survey title. Rows hidden by these filters are skipped when writing.
        Q.Add({"ActiveSheet.Range(ActiveSheet.UsedRange.Address).AutoFilter Field:=6, Criteria1:=R1(0)"})
        Q.Add({"ActiveSheet.Range(ActiveSheet.UsedRange.Address).AutoFilter Field:=7, Criteria1:=R1(1)"})
        Q.Add({"ActiveSheet.Range(ActiveSheet.UsedRange.Address).AutoFilter Field:=9, Criteria1:=""Akademik Danışman Memnuniyet Anketi"""})

        Q.Add({"DIZIN = ActiveWorkbook.Path & ""\"" & Format(Date, ""yyyy-MM-dd"")"})
        Q.Add({"If Dir(DIZIN) = """" Then MkDir DIZIN"})
        ' Output goes under the workbook folder, into a folder named after today's date and then a
        ' subfolder built as index2(index3). The file name is index 0 and index 1 joined by an
        ' underscore, with a .TXT extension.
        Q.Add({"DIZIN = ActiveWorkbook.Path & ""\"" & Format(Date, ""yyyy-MM-dd"") & ""\"" & R1(2) & ""("" & R1(3) & "")"" & ""\"""})
        Q.Add({"If Dir(DIZIN) = """" Then MkDir DIZIN"})
        Q.Add({"Open DIZIN & R1(0) & ""_"" & R1(1) & "".TXT"" For Output As #1"})
        Q.Add({"For Each R In ActiveSheet.Range(ActiveSheet.UsedRange.Address).Rows"})
            ' Row 1 is treated as the header and left out. In each written row, column 1 is
            ' printed alone and every later cell is preceded by a tab, all trimmed, and the empty
            ' Print ends the line.
            Q.Add({"If R.EntireRow.Hidden = False And R.Row <> 1 Then"})
        Q.Add({"A3.Add (R.Cells)"})
        Q.Add({"For Each C In R.Cells"})
        Q.Add({"If C.Column = 1 Then Print #1, Trim(C.Value);"})
        Q.Add({"If C.Column <> 1 Then Print #1, Chr(9) & Trim(C.Value);"})
        Q.Add({"Next"})
        Q.Add({"Print #1, """""})
        Q.Add({"End If"})
        Q.Add({"Next R"})
        Q.Add({"Close"})
        Q.Add({""})
        Q.Add({"Next R1"})
        ' After the last entry, AutoFilter is toggled on the selection and Explorer opens the
        ' workbook folder.
        Q.Add({"Selection.AutoFilter"})
        Q.Add({"Shell ""EXPLORER "" & ActiveWorkbook.Path, 1"})
        Q.Add({"End Sub"})
        Return Q
    End Function
#End Region

End Class
