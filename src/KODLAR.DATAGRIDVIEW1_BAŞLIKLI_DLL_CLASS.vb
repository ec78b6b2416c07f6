' Each public function fills a new Collection with one-element String arrays and returns it. The
' first item is the function's own name, and every later item is one line of Visual Basic source
' or a REM note. None of the functions runs the code it stores, and they share no state, so they
' can be called in any order. The snippets cover three tasks: loading a tab-separated text file
' into DataGridView1 using its first line as headers, saving the grid back out in three encodings,
' and defining small geometry classes either inside a form or in a class library.
Imports System.IO
Imports System.Text
Imports System.Windows
Imports System.Windows.Forms.DataVisualization.Charting
Imports MySql.Data.MySqlClient
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' There is no As clause, so the function returns Object; the result is a 1-based Collection,
    ''' so item 1 is the title and the stored source starts at item 2.
    ''' </summary>
    Public Function OPENFILEDIALOG1_ARRAYLIST_DATAGRIDVIEW1_BAŞLIKLI()
        Dim TXT As New Collection
        TXT.Add({"OPENFILEDIALOG1_ARRAYLIST_DATAGRIDVIEW1_BAŞLIKLI"})
        TXT.Add({"Private Sub OPENFILEDIALOG1_ARRAYLIST_DATAGRIDVIEW1_BAŞLIKLI()"})
        TXT.Add({"REM DOSYA SEÇİMİ"})
        ' Doubled quotes inside the literal become single quotes in the stored text, so this item
        ' reads OpenFileDialog1.Filter = "TXT|*.TXT|*.*|*.*".
        TXT.Add({"OpenFileDialog1.Filter = ""TXT|*.TXT|*.*|*.*"""})
        TXT.Add({"OpenFileDialog1.FileName = ""DOSYA.TXT"""})
        TXT.Add({"If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        TXT.Add({""})
        TXT.Add({"REM DOSYAYI ARRAYLIST FORMATINDA OKU"})
        ' In the stored code, A1 first holds the file's raw lines. The loop below replaces each
        ' line in place with an ArrayList of its tab-separated fields, so A1 ends up as a list of
        ' rows.
        TXT.Add({"Dim A1 As ArrayList = New ArrayList(IO.File.ReadAllLines(OpenFileDialog1.FileName)), A2 As ArrayList"})
        TXT.Add({"For S = 0 To A1.Count - 1"})
        ' VB Trim drops only leading and trailing spaces, so inner tabs survive for the split. For
        ' example, "  ad\tsoyad  " becomes "ad\tsoyad" and then the fields {"ad","soyad"}.
        TXT.Add({"A1(S) = Trim(A1(S))"})
        TXT.Add({"A1(S) = New ArrayList(Split(A1(S), vbTab))"})
        TXT.Add({"Next"})
        TXT.Add({""})
        TXT.Add({"REM DOSYANIN İLK SATIRINI SÜTUN BAŞLIKLARI KABUL ET"})
        TXT.Add({"Dim DGV As DataGridView = DataGridView1"})
        TXT.Add({"DGV.DefaultCellStyle.Font = Me.Font"})
        TXT.Add({"DGV.Columns.Clear()"})
        TXT.Add({"For C = 0 To A1(0).COUNT - 1"})
        ' Each header field is used as both the column Name and its HeaderText.
        TXT.Add({"DGV.Columns.Add(A1(0)(C), A1(0)(C))"})
        TXT.Add({"Next"})
        TXT.Add({""})
        TXT.Add({"REM DOSYANIN SATIRLARINI YÜKLE"})
        TXT.Add({"DGV.RowTemplate.MinimumHeight = 55"})
        TXT.Add({"DGV.DefaultCellStyle.WrapMode = DataGridViewTriState.True"})
        ' Data rows start at index 1 because index 0 was consumed as the header row. Each row's
        ' fields fill cells from left to right.
        TXT.Add({"For R = 1 To A1.Count - 1"})
        TXT.Add({"A2 = A1(R)"})
        TXT.Add({"DGV.Rows.Add(A2.ToArray)"})
        TXT.Add({"Next"})
        TXT.Add({""})
        TXT.Add({"REM TABLO AYARLARINI YAP"})
        TXT.Add({"DGV.Width = Me.Width - DGV.Left - 50"})
        TXT.Add({"DGV.Height = Me.Height - DGV.Top - 50"})
        TXT.Add({"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        TXT.Add({"DGV.AllowUserToAddRows = False"})
        TXT.Add({"DGV.Columns(0).Width = 100"})
        TXT.Add({"DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText"})
        TXT.Add({"DGV.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft"})
        TXT.Add({"DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText"})
        TXT.Add({"REM SATIR NUMARALARINI GÜNCELLEME"})
        TXT.Add({"DGV.TopLeftHeaderCell.Value = ""SIRA"""})
        TXT.Add({"DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        ' Row headers count from 1, so grid row 0 shows "1" and row 4 shows "5". The corner cell
        ' above them is labelled by the previous line.
        TXT.Add({"For R = 0 To DGV.Rows.Count - 1"})
        TXT.Add({"DGV.Rows(R).HeaderCell.Value = (R + 1).ToString"})
        TXT.Add({"Next"})
        TXT.Add({"DGV.RowHeadersWidth = 90"})
        TXT.Add({"If DGV.Rows.Count > 0 Then"})
        ' This scrolls the grid so that the last loaded row is visible. The guard skips it when no
        ' rows were added.
        TXT.Add({"DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1"})
        TXT.Add({"End If"})
        TXT.Add({""})
        TXT.Add({"End Sub"})
        Return TXT
    End Function
    ''' <summary>
    ''' The three save snippets are identical except for the encoding passed to StreamWriter. Each
    ''' writes the headers joined by tabs, then one tab-joined line per grid row.
    ''' </summary>
    Public Function SaveFileDialog1_DataGridView1_BAŞLIKLI_ASCII()
        Dim TXT As New Collection
        TXT.Add({"SaveFileDialog1_DataGridView1_BAŞLIKLI_ASCII"})
        TXT.Add({"Private Sub SaveFileDialog1_DataGridView1_BAŞLIKLI_ASCII()"})
        TXT.Add({"SaveFileDialog1.Filter = ""TXT|*.TXT|*.*|*.*"""})
        TXT.Add({"SaveFileDialog1.FileName = ""DOSYA.TXT"""})
        TXT.Add({"If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        TXT.Add({"Dim DGV As DataGridView = DataGridView1"})
        TXT.Add({""})
        TXT.Add({""})
        TXT.Add({"Dim SB As New System.Text.StringBuilder"})
        TXT.Add({"For C = 0 To DGV.ColumnCount - 1"})
        ' Every header but the last is followed by a tab, and only the last ends the line. With
        ' headers A, B and C, the first output line is "A\tB\tC" plus a newline.
        TXT.Add({"If C <> DGV.ColumnCount - 1 Then SB.Append(DGV.Columns(C).HeaderText & vbTab)"})
        TXT.Add({"If C = DGV.ColumnCount - 1 Then SB.AppendLine(DGV.Columns(C).HeaderText)"})
        TXT.Add({"Next"})
        TXT.Add({""})
        TXT.Add({"For Each R As DataGridViewRow In DGV.Rows"})
        TXT.Add({"For Each C As DataGridViewCell In R.Cells"})
        ' The last cell is recognised by comparing ColumnIndex with the row's cell count. It is
        ' written with AppendLine, so each row ends with exactly one newline.
        TXT.Add({"If C.ColumnIndex <> R.Cells.Count - 1 Then SB.Append(C.Value & vbTab)"})
        TXT.Add({"If C.ColumnIndex = R.Cells.Count - 1 Then SB.AppendLine(C.Value)"})
        TXT.Add({"Next"})
        TXT.Add({"Next"})
        TXT.Add({""})
        ' Encoding.ASCII replaces every character outside the 7-bit range with '?', so Turkish
        ' letters such as Ş are not kept in this variant.
        TXT.Add({"Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.ASCII)"})
        TXT.Add({"writer.Write(SB.ToString)"})
        TXT.Add({"writer.Close()"})
        TXT.Add({""})
        ' After writing, the stored code opens the saved file through Explorer in a maximized
        ' window.
        TXT.Add({"Shell(""EXPLORER "" & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)"})
        TXT.Add({"End Sub"})
        Return TXT
    End Function
    Public Function SaveFileDialog1_DataGridView1_BAŞLIKLI_Default_ANSI()
        Dim TXT As New Collection
        TXT.Add({"SaveFileDialog1_DataGridView1_BAŞLIKLI_Default_ANSI"})
        TXT.Add({"Private Sub SaveFileDialog1_DataGridView1_BAŞLIKLI_Default_ANSI()"})
        TXT.Add({"SaveFileDialog1.Filter = ""TXT|*.TXT|*.*|*.*"""})
        TXT.Add({"SaveFileDialog1.FileName = ""DOSYA.TXT"""})
        TXT.Add({"If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        TXT.Add({"Dim DGV As DataGridView = DataGridView1"})
        TXT.Add({""})
        TXT.Add({""})
        TXT.Add({"Dim SB As New System.Text.StringBuilder"})
        TXT.Add({"For C = 0 To DGV.ColumnCount - 1"})
        TXT.Add({"If C <> DGV.ColumnCount - 1 Then SB.Append(DGV.Columns(C).HeaderText & vbTab)"})
        TXT.Add({"If C = DGV.ColumnCount - 1 Then SB.AppendLine(DGV.Columns(C).HeaderText)"})
        TXT.Add({"Next"})
        TXT.Add({""})
        TXT.Add({"For Each R As DataGridViewRow In DGV.Rows"})
        TXT.Add({"For Each C As DataGridViewCell In R.Cells"})
        TXT.Add({"If C.ColumnIndex <> R.Cells.Count - 1 Then SB.Append(C.Value & vbTab)"})
        TXT.Add({"If C.ColumnIndex = R.Cells.Count - 1 Then SB.AppendLine(C.Value)"})
        TXT.Add({"Next"})
        TXT.Add({"Next"})
        TXT.Add({""})
        ' On .NET Framework, Encoding.Default is the system's active ANSI code page, so the
        ' resulting bytes depend on the machine's regional settings.
        TXT.Add({"Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)"})
        TXT.Add({"writer.Write(SB.ToString)"})
        TXT.Add({"writer.Close()"})
        TXT.Add({""})
        TXT.Add({"Shell(""EXPLORER "" & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)"})
        TXT.Add({"End Sub"})
        Return TXT
    End Function
    Public Function SaveFileDialog1_DataGridView1_BAŞLIKLI_UTF8()
        Dim TXT As New Collection
        TXT.Add({"SaveFileDialog1_DataGridView1_BAŞLIKLI_UTF8"})
        TXT.Add({"Private Sub SaveFileDialog1_DataGridView1_BAŞLIKLI_UTF8()"})
        TXT.Add({"SaveFileDialog1.Filter = ""TXT|*.TXT|*.*|*.*"""})
        TXT.Add({"SaveFileDialog1.FileName = ""DOSYA.TXT"""})
        TXT.Add({"If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        TXT.Add({"Dim DGV As DataGridView = DataGridView1"})
        TXT.Add({""})
        TXT.Add({"Dim SB As New System.Text.StringBuilder"})
        TXT.Add({"For C = 0 To DGV.ColumnCount - 1"})
        TXT.Add({"If C <> DGV.ColumnCount - 1 Then SB.Append(DGV.Columns(C).HeaderText & vbTab)"})
        TXT.Add({"If C = DGV.ColumnCount - 1 Then SB.AppendLine(DGV.Columns(C).HeaderText)"})
        TXT.Add({"Next"})
        TXT.Add({""})
        TXT.Add({"For Each R As DataGridViewRow In DGV.Rows"})
        TXT.Add({"For Each C As DataGridViewCell In R.Cells"})
        TXT.Add({"If C.ColumnIndex <> R.Cells.Count - 1 Then SB.Append(C.Value & vbTab)"})
        TXT.Add({"If C.ColumnIndex = R.Cells.Count - 1 Then SB.AppendLine(C.Value)"})
        TXT.Add({"Next"})
        TXT.Add({"Next"})
        TXT.Add({""})
        ' Passing False to UTF8Encoding makes the file start without a byte order mark.
        TXT.Add({"Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, New System.Text.UTF8Encoding(False))"})
        TXT.Add({"writer.Write(SB.ToString)"})
        TXT.Add({"writer.Close()"})
        TXT.Add({""})
        TXT.Add({"Shell(""EXPLORER "" & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)"})
        TXT.Add({"End Sub"})
        Return TXT
    End Function
    ''' <summary>
    ''' The stored text combines REM build instructions for a class library, two geometry classes,
    ''' and a Form1 that reaches those classes through the DLL_ORNEK namespace once the DLL is
    ''' referenced.
    ''' </summary>
    Public Function DLL_DOSYASI_HAZIRLAMA()
        Dim TXT As New Collection
        TXT.Add({"DLL_DOSYASI_HAZIRLAMA"})
        TXT.Add({"REM ***DLL HAZIRLAMA TALİMATI***"})
        TXT.Add({"REM NEW PROJECT >>> CLASS LIBRARY (VISUAL BASIC) İLE YENİ BİR PROJE AÇILIR"})
        TXT.Add({"REM DLL İÇİNDEKİ DEĞİŞKEN VE FONKSİYONLAR AŞAĞIDAKİ FORMATTA HAZIRLANIR"})
        TXT.Add({"REM [BUILD] MENÜSÜNDE >>> [BUILD SOLUTION] İLE DLL DOSYASI HAZIRLANIR"})
        TXT.Add({"REM ***DLL DOSYASININ YENİ PROJEDE KULLANIMI***"})
        TXT.Add({"REM [BIN/DEBUG] KLASÖRÜ ALTINDAKİ DLL DOSYASI YENİ HAZIRLANAN PROJE KLASÖRÜNE KOPYALANIR"})
        TXT.Add({"REM HEDEF PROJEYE KOPYALANAN DLL [ADD REFERENCE] İLE YENİ PROJEDE TANITILIR"})
        TXT.Add({""})
        TXT.Add({"Public Class SİLİNDİR"})
        TXT.Add({"Public YÜKSEKLİK As Double"})
        ' ÇAP is an Integer while YÜKSEKLİK is a Double, so assigning 2.5 to ÇAP stores 2, because
        ' VB rounds halves to even.
        TXT.Add({"Public ÇAP As Integer"})
        TXT.Add({"Public Function HACİM() As Double"})
        ' This is π·r²·h with r = ÇAP/2. With ÇAP = 2 and YÜKSEKLİK = 3, it gives 3·π·4/4 = 3π ≈
        ' 9.42.
        TXT.Add({"Return YÜKSEKLİK * Math.PI * ÇAP ^ 2 / 4"})
        TXT.Add({"End Function"})
        TXT.Add({"Public Function YÜZEYALAN() As Double"})
        ' With ÇAP = 2 and YÜKSEKLİK = 3 this gives 6π + 2π = 8π ≈ 25.13.
        TXT.Add({"Return YÜKSEKLİK * 2 * Math.PI * ÇAP / 2 + 2 * Math.PI * ÇAP ^ 2 / 4"})
        TXT.Add({"End Function"})
        TXT.Add({"End Class"})
        TXT.Add({""})
        TXT.Add({"Public Class DİKDÖRTEN_PRİZMA"})
        TXT.Add({"Public A As Double"})
        TXT.Add({"Public B As Double"})
        TXT.Add({"Public C As Double"})
        TXT.Add({"Public Function DİKDÖRTGEN_HACİM() As Double"})
        TXT.Add({"Return A * B * C"})
        TXT.Add({"End Function"})
        TXT.Add({"Public Function YÜZEYALAN() As Double"})
        ' This adds twice each face area. With A = 2, B = 3 and C = 4, it gives 12 + 16 + 24 = 52.
        TXT.Add({"Return 2 * A * B + 2 * A * C + 2 * B * C"})
        TXT.Add({"End Function"})
        TXT.Add({"End Class"})
        TXT.Add({""})
        TXT.Add({""})
        TXT.Add({""})
        TXT.Add({"REM HAZIRLANAN YENİ DLL DOSYASININ YENİ PROJEDE KULLANILMASI"})
        TXT.Add({"REM [CREATE NEW PROJECT] >>> WINDOWS FORM APP (.NET FRAMEWORK/VISUAL BASIC) İLE YENİ BİR PROJE BAŞLATILIR"})
        TXT.Add({"REM PROJECT >>> ADD REFERENCE >>> DLL_ORNEK.dll"})
        TXT.Add({"Public Class Form1"})
        TXT.Add({"Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click"})
        ' The stored sample uses A = 2, B = 3 and C = 4, so its two message boxes show 52 and then
        ' 24.
        TXT.Add({"Dim D1 As New DLL_ORNEK.DİKDÖRTEN_PRİZMA"})
        TXT.Add({"D1.A = 2"})
        TXT.Add({"D1.B = 3"})
        TXT.Add({"D1.C = 4"})
        TXT.Add({"MsgBox(D1.YÜZEYALAN)"})
        TXT.Add({"MsgBox(D1.DİKDÖRTGEN_HACİM)"})
        TXT.Add({""})
        ' The cylinder sample uses the same numbers worked through above, so its message boxes
        ' show about 25.13 and then about 9.42.
        TXT.Add({"Dim S1 As New DLL_ORNEK.SİLİNDİR"})
        TXT.Add({"S1.ÇAP = 2"})
        TXT.Add({"S1.YÜKSEKLİK = 3"})
        TXT.Add({"MsgBox(S1.YÜZEYALAN)"})
        TXT.Add({"MsgBox(S1.HACİM)"})
        TXT.Add({"End Sub"})
        TXT.Add({""})
        TXT.Add({"End Class"})
        TXT.Add({""})
        Return TXT
    End Function
    ''' <summary>
    ''' Here SİLİNDİR is declared as a class nested inside Form1 rather than in a separate library.
    ''' The button handler can therefore create it without any namespace prefix.
    ''' </summary>
    Public Function Class_TANIMLAMA()
        Dim TXT As New Collection
        TXT.Add({"Class_TANIMLAMA"})
        TXT.Add({"Public Class Form1"})
        TXT.Add({"REM <<< SİLİNDİR NESNESİ TANIMLAMA"})
        TXT.Add({"Public Class SİLİNDİR"})
        TXT.Add({"Public YÜKSEKLİK As Double"})
        TXT.Add({"Public ÇAP As Integer"})
        TXT.Add({"Public Function HACİM() As Double"})
        TXT.Add({"Return YÜKSEKLİK * Math.PI * ÇAP ^ 2 / 4"})
        TXT.Add({"End Function"})
        TXT.Add({"Public Function YÜZEYALAN() As Double"})
        TXT.Add({"Return YÜKSEKLİK * 2 * Math.PI * ÇAP / 2 + 2 * Math.PI * ÇAP ^ 2 / 4"})
        TXT.Add({"End Function"})
        TXT.Add({"End Class"})
        TXT.Add({"REM >>> SİLİNDİR NESNESİ TANIMLAMA"})
        TXT.Add({"Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click"})
        TXT.Add({"Dim S1 As New SİLİNDİR"})
        ' With YÜKSEKLİK = 10 and ÇAP = 10, HACİM returns 10·π·100/4 = 250π ≈ 785.4.
        TXT.Add({"S1.YÜKSEKLİK = 10"})
        TXT.Add({"S1.ÇAP = 10"})
        TXT.Add({"MsgBox(S1.HACİM)"})
        TXT.Add({"End Sub"})
        TXT.Add({""})
        TXT.Add({"End Class"})
        Return TXT
    End Function
End Class
