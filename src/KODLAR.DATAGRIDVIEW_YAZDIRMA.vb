' Builds, as data, the source text of a sample Windows Forms class that fills a DataGridView with
' course rows and prints it page by page. The single function adds each line of that source as its
' own entry, in order, so whoever reads the collection can rebuild the listing by joining the
' entries. In the generated code the Load handler fills the grid, one button prints and the other
' previews, and both routes end in the same PrintPage handler. That handler draws one page per
' call and keeps a static page counter between calls.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns a Collection whose every entry is a one-element String array holding one unindented
    ''' source line; an empty string stands for a blank line.
    ''' </summary>
    Function DATAGRIDVIEW_YAZDIRMA()
        Dim KODLAR As New Collection


        ' The first entry is the snippet's title rather than source, so consumers that rebuild the
        ' listing must treat entry one differently from the rest.
        KODLAR.Add({"DATAGRIDVIEW_YAZDIRMA"})

        KODLAR.Add({"Imports System.Runtime.InteropServices"})

        KODLAR.Add({"Public Class Form1"})

        ' Declares the Win32 SendMessage entry point, which the mouse-wheel handler near the end
        ' uses to scroll the preview control.
        KODLAR.Add({"<DllImport(""User32.dll"")>"})
        KODLAR.Add({"Public Shared Function SendMessage(hWnd As IntPtr, msg As UInteger, wParam As IntPtr, lParam As IntPtr) As Integer"})
        KODLAR.Add({"End Function"})

        KODLAR.Add({""})

        ' At form load the grid is rebuilt with its columns and sample rows, so printing always
        ' has data to work from.
        KODLAR.Add({"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})
        KODLAR.Add({"DGV1_SETUP()"})
        KODLAR.Add({"End Sub"})

        KODLAR.Add({""})

        KODLAR.Add({"Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click"})
        KODLAR.Add({"YAZDIR_TÜMÜ()"})
        KODLAR.Add({"End Sub"})


        KODLAR.Add({"Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click"})
        KODLAR.Add({"YAZDIRMA_ÖN_İZLEME()"})
        KODLAR.Add({"End Sub"})

        KODLAR.Add({""})

        KODLAR.Add({"Private Sub YAZDIR_TÜMÜ()"})
        KODLAR.Add({"On Error Resume Next"})
        KODLAR.Add({"REM ""*** TÜMÜNÜ YAZDIR (AD SOYAD) ***"})
        ' Cancelling the printer dialog leaves the routine before any print settings are changed.
        KODLAR.Add({"If PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        KODLAR.Add({"PrintDocument1.DefaultPageSettings.Landscape = False"})
        ' The printer chosen in the dialog is copied onto the document, because Print() uses the
        ' document's own settings and ignores the dialog's.
        KODLAR.Add({"PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName"})
        KODLAR.Add({"PrintDocument1.DocumentName = ""YAZDIR_TÜMÜ_TEK_BELGE"""})
        ' Print() raises PrintPage once per page until a handler sets HasMorePages to False.
        KODLAR.Add({"PrintDocument1.Print()"})

        KODLAR.Add({"End Sub"})

        KODLAR.Add({""})

        KODLAR.Add({"Private Sub YAZDIRMA_ÖN_İZLEME()"})
        ' The preview dialog is cast to Form so it can be maximized; it then renders through the
        ' same PrintPage handler as real printing, at 150% zoom.
        KODLAR.Add({"DirectCast(PrintPreviewDialog1, Form).WindowState = FormWindowState.Maximized"})
        KODLAR.Add({"PrintPreviewDialog1.Document = PrintDocument1"})
        KODLAR.Add({"PrintPreviewDialog1.PrintPreviewControl.Zoom = 1.5"})
        KODLAR.Add({"PrintPreviewDialog1.ShowDialog()"})
        KODLAR.Add({"End Sub"})

        KODLAR.Add({""})

        ' Each page event is forwarded to the table drawer, which decides by itself which slice of
        ' rows belongs on this page.
        KODLAR.Add({"Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage"})
        KODLAR.Add({"YAZDIR_TÜMÜ_TEK_BELGEDE(e)"})
        KODLAR.Add({"End Sub"})

        KODLAR.Add({""})

        KODLAR.Add({"Sub YAZDIR_TÜMÜ_TEK_BELGEDE(e As Printing.PrintPageEventArgs, _"})
        ' SAYFADA_SATIR_SAYISI is the number of data rows per page; the header row is drawn on
        ' every page in addition to it.
        KODLAR.Add({"Optional SAYFADA_SATIR_SAYISI As Integer = 55)"})

        KODLAR.Add({"On Error Resume Next"})

        KODLAR.Add({"Dim DGV As DataGridView = DataGridView1"})
        ' Math.Ceiling rounds up, so a partial last page still counts, e.g. 120 rows at 55 per
        ' page gives 3 pages; the 18 sample rows give 1.
        KODLAR.Add({"Dim SAYFASAYISI As Integer = Math.Ceiling(DGV.Rows.Count / SAYFADA_SATIR_SAYISI)"})
        ' Static keeps the current page number alive across PrintPage calls; it must be set back
        ' to 1 after the last page, or the next print or preview would begin on a later page.
        KODLAR.Add({"Static SAYFAYAZILAN As Integer = 1"})

        KODLAR.Add({"Dim CIZ As Graphics = e.Graphics"})

        KODLAR.Add({"REM ***MM ÖLÇÜ KULLANMAK İÇİN***"})
        ' With millimetre units, every coordinate and size below is in mm on the page.
        KODLAR.Add({"CIZ.PageUnit = System.Drawing.GraphicsUnit.Millimeter"})

        KODLAR.Add({""})

        KODLAR.Add({"REM ***SÜTUN ÖLÇÜLERİ"})
        KODLAR.Add({"Dim PW, PX As New List(Of Integer), RC As New Rectangle, P1 As New Point"})
        ' PW holds the column widths in mm.
        KODLAR.Add({"PW.AddRange({20, 10, 10, 30, 80, 10, 15, 12, 9, 15, 15, 15, 14, 14, 4})"})
        ' PX is the running total of PW, e.g. 20, 30, 40, 70, 150, so column C is drawn at x =
        ' PX(C) with width PX(C+1) - PX(C), which equals PW(C+1).
        KODLAR.Add({"PX.Add(PW(0)) : For R = 1 To PW.Count - 1 : PX.Add(PX(PX.Count - 1) + PW(R)) : Next"})

        KODLAR.Add({""})

        KODLAR.Add({"REM ***TABLO BİLGİLERİNİ ARRAYLIST FORMATINDA HAZIRLAMA"})
        KODLAR.Add({"Dim TB1, A1 As New ArrayList"})
        KODLAR.Add({"A1 = New ArrayList : A1.Add(""S"")"})
        ' Row 0 of TB1 is the header: the label "S" followed by each grid column name.
        KODLAR.Add({"For C = 0 To DGV.Columns.Count - 1 : A1.Add(DGV.Columns(C).Name) : Next"})
        KODLAR.Add({"TB1.Add(A1)"})

        KODLAR.Add({"For Each R As DataGridViewRow In DGV.Rows"})
        ' Every data row starts with its 1-based index, then the cell values, so its cell count
        ' matches the header row.
        KODLAR.Add({"A1 = New ArrayList : A1.Add(R.Index + 1)"})
        KODLAR.Add({"For Each C As DataGridViewCell In R.Cells : A1.Add(C.Value) : Next"})
        KODLAR.Add({"TB1.Add(A1)"})
        KODLAR.Add({"Next"})

        KODLAR.Add({""})
        KODLAR.Add({""})

        KODLAR.Add({"REM ***SAYFA NO BİLGİSİ"})
        KODLAR.Add({"P1 = New Point(200, 10)"})
        ' The "page/total" label is right-aligned, so its text ends at x = 200 mm.
        KODLAR.Add({"TEXT_ROTATED_STR(CIZ, SAYFAYAZILAN & ""/"" & SAYFASAYISI, 0, P1.X, P1.Y, ""SAĞ"", ""ARIAL"", 10, Brushes.Black)"})

        KODLAR.Add({""})

        KODLAR.Add({"REM ***TABLO BAŞLIKLARINI YAZDIRMA"})
        ' The header band sits at y = 15 mm, and each data row below it moves down by 5 mm, which
        ' is the height of one cell.
        KODLAR.Add({"P1 = New Point(PX(0), 15)"})
        KODLAR.Add({"For C = 0 To TB1(0).COUNT - 1"})

        KODLAR.Add({"CIZ.DrawRectangle(New Pen(Brushes.Black, 0.2), New Rectangle(PX(C), P1.Y, Math.Abs(PX(C) - PX(C + 1)), 5))"})
        ' The text is drawn at y + 2, close to the vertical middle of the 5 mm cell, because the
        ' format centres lines on that point.
        KODLAR.Add({"TEXT_ROTATED_STR(CIZ, TB1(0)(C), 0, PX(C), P1.Y + 2, ""SOL"", ""ARIAL"", 10, Brushes.Black)"})
        KODLAR.Add({"Next"})

        KODLAR.Add({""})

        KODLAR.Add({"REM ***TABLO SATIRLARINI YAZDIRMA"})
        KODLAR.Add({"Dim R1, R2 As Integer"})
        ' Maps the page number to TB1 indexes, skipping the header at index 0; for example, with
        ' 55 rows per page, page 2 covers rows 56 to 110.
        KODLAR.Add({"R1 = (SAYFAYAZILAN - 1) * SAYFADA_SATIR_SAYISI + 1"})
        ' The Min clamps the last page to the final row; with 120 rows, page 3 runs from 111 to
        ' min(165, 120) = 120.
        KODLAR.Add({"R2 = Math.Min(R1 + SAYFADA_SATIR_SAYISI - 1, (TB1.Count - 1))"})

        KODLAR.Add({"For R = R1 To R2"})
        ' P1.Y carries on from the header band, so the first data row lands 5 mm below it.
        KODLAR.Add({"P1 = New Point(PX(0), P1.Y + 5)"})
        KODLAR.Add({"For C = 0 To TB1(R).COUNT - 1"})

        KODLAR.Add({"CIZ.DrawRectangle(New Pen(Brushes.Black, 0.2), New Rectangle(PX(C), P1.Y, Math.Abs(PX(C) - PX(C + 1)), 5))"})
        KODLAR.Add({"TEXT_ROTATED_STR(CIZ, TB1(R)(C), 0, PX(C), P1.Y + 2, ""SOL"", ""ARIAL"", 10, Brushes.Black)"})
        KODLAR.Add({"Next C"})

        KODLAR.Add({"Next R"})

        KODLAR.Add({""})

        ' While pages remain, the counter advances and HasMorePages makes the printing system call
        ' PrintPage again.
        KODLAR.Add({"If SAYFAYAZILAN < SAYFASAYISI Then"})
        KODLAR.Add({"SAYFAYAZILAN += 1"})
        KODLAR.Add({"e.HasMorePages = True"})
        KODLAR.Add({"Exit Sub"})
        KODLAR.Add({"End If"})

        KODLAR.Add({""})

        ' On the last page the counter is reset, so a preview followed by a real print both start
        ' again from page 1.
        KODLAR.Add({"If SAYFAYAZILAN >= SAYFASAYISI Then"})
        KODLAR.Add({"SAYFAYAZILAN = 1"})
        KODLAR.Add({"e.HasMorePages = False"})
        KODLAR.Add({"End If"})

        KODLAR.Add({"End Sub"})

        KODLAR.Add({""})

        ' FORMAT chooses the horizontal anchor at X1: "ORTA" centres the text, "SAĞ" ends it at
        ' X1, "SOL" starts it at X1; any other value draws nothing.
        KODLAR.Add({"Sub TEXT_ROTATED_STR(CIZ As Graphics, Optional METIN As String = ""VBNET"", _"})
        KODLAR.Add({"Optional ACI As Double = 0, _"})
        KODLAR.Add({"Optional X1 As Integer = 0, Optional Y1 As Integer = 0, _"})
        KODLAR.Add({"Optional FORMAT As String = ""ORTA"", _"})
        KODLAR.Add({"Optional FONTADI As String = ""ARIAL"", _"})
        KODLAR.Add({"Optional FONTSIZE As Single = 12, _"})
        KODLAR.Add({"Optional RENK As Brush = Nothing, _"})
        KODLAR.Add({"Optional FONT_STYLE As FontStyle = FontStyle.Regular"})
        KODLAR.Add({")"})

        KODLAR.Add({"REM *** BY JANE EXAMPLE (27/03/2022)***"})
        ' A missing brush falls back to black, because an optional Brush parameter can only
        ' default to Nothing.
        KODLAR.Add({"If RENK Is Nothing Then RENK = Brushes.Black"})

        KODLAR.Add({"Dim YAZI_ORTA As New StringFormat"})
        KODLAR.Add({"YAZI_ORTA.LineAlignment = StringAlignment.Center"})
        KODLAR.Add({"YAZI_ORTA.Alignment = StringAlignment.Center"})

        KODLAR.Add({"Dim YAZI_SAG As New StringFormat"})
        KODLAR.Add({"YAZI_SAG.LineAlignment = StringAlignment.Center"})
        KODLAR.Add({"YAZI_SAG.Alignment = StringAlignment.Far"})

        KODLAR.Add({"Dim YAZI_SOL As New StringFormat"})
        KODLAR.Add({"YAZI_SOL.LineAlignment = StringAlignment.Center"})
        KODLAR.Add({"YAZI_SOL.Alignment = StringAlignment.Near"})

        KODLAR.Add({""})

        ' The graphics state is saved here and restored after drawing, so changes made inside the
        ' routine do not leak into the caller's drawing.
        KODLAR.Add({"Dim GR = CIZ.Save"})
        KODLAR.Add({"'CIZ.ResetTransform()"})
        KODLAR.Add({"'CIZ.TranslateTransform(400 + X1, 200 - Y1)"})
        KODLAR.Add({"'CIZ.RotateTransform(ACI)"})

        KODLAR.Add({"If FORMAT = ""ORTA"" Then CIZ.DrawString(METIN, New Font(FONTADI, FONTSIZE, FONT_STYLE), RENK, X1, Y1, YAZI_ORTA)"})
        KODLAR.Add({"If FORMAT = ""SAĞ"" Then CIZ.DrawString(METIN, New Font(FONTADI, FONTSIZE, FONT_STYLE), RENK, X1, Y1, YAZI_SAG)"})
        KODLAR.Add({"If FORMAT = ""SOL"" Then CIZ.DrawString(METIN, New Font(FONTADI, FONTSIZE, FONT_STYLE), RENK, X1, Y1, YAZI_SOL)"})



        KODLAR.Add({"CIZ.Restore(GR)"})
        KODLAR.Add({"End Sub"})
        KODLAR.Add({""})

        KODLAR.Add({"Sub DGV1_SETUP()"})

        KODLAR.Add({"Dim DGV As DataGridView = DataGridView1, A1 As New ArrayList"})

        ' Columns are cleared first, so calling the setup again does not add duplicate columns.
        KODLAR.Add({"DGV.Columns.Clear()"})

        KODLAR.Add({"DGV.Columns.Add(""YY"", ""YY"")"})
        KODLAR.Add({"DGV.Columns.Add(""DERS KODU"", ""DERS KODU"")"})
        KODLAR.Add({"DGV.Columns.Add(""DERS ADI"", ""DERS ADI"")"})
        KODLAR.Add({"DGV.Columns.Add(""AKTS"", ""AKTS"")"})
        KODLAR.Add({"DGV.Columns.Add(""NOTU"", ""NOTU"")"})

        KODLAR.Add({"DGV.RowTemplate.MinimumHeight = 32"})
        KODLAR.Add({""})

        KODLAR.Add({"A1 = New ArrayList"})


        ' Each row gives five values in column order: year, course code, name, credits and an
        ' empty grade.
        KODLAR.Add({"A1.Add(New ArrayList({""1"", ""MAT101"", ""Matematik I"", ""5"", """"}))"})
        KODLAR.Add({"A1.Add(New ArrayList({""1"", ""ENF101"", ""Temel Bilgi Teknolojisi Kullanımı"", ""2"", """"}))"})
        KODLAR.Add({"A1.Add(New ArrayList({""1"", ""FIZ101"", ""Fizik I"", ""5"", """"}))"})
        KODLAR.Add({"A1.Add(New ArrayList({""1"", ""KIM103"", ""Genel Kimya"", ""5"", """"}))"})
        KODLAR.Add({"A1.Add(New ArrayList({""1"", ""ATA101"", ""Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", """"}))"})
        KODLAR.Add({"A1.Add(New ArrayList({""1"", ""ENG101"", ""İngilizce I"", ""2"", """"}))"})
        KODLAR.Add({"A1.Add(New ArrayList({""1"", ""TRK101"", ""Türk Dili I"", ""2"", """"}))"})
        KODLAR.Add({"A1.Add(New ArrayList({""1"", ""MM105"", ""Makine Mühendisliğine Giriş"", ""3"", """"}))"})
        KODLAR.Add({"A1.Add(New ArrayList({""1"", ""MM103"", ""Teknik Resim"", ""4"", """"}))"})
        KODLAR.Add({"A1.Add(New ArrayList({""2"", ""MAT102"", ""Matematik II"", ""5"", """"}))"})
        KODLAR.Add({"A1.Add(New ArrayList({""2"", ""FIZ102"", ""Fizik II"", ""5"", """"}))"})
        KODLAR.Add({"A1.Add(New ArrayList({""2"", ""ATA102"", ""Atatürk İlkeleri ve İnkılap Tarihi II"", ""2"", """"}))"})
        KODLAR.Add({"A1.Add(New ArrayList({""2"", ""ENG102"", ""İngilizce II"", ""2"", """"}))"})
        KODLAR.Add({"A1.Add(New ArrayList({""2"", ""TRK102"", ""Türk Dili II"", ""2"", """"}))"})
        KODLAR.Add({"A1.Add(New ArrayList({""2"", ""MM106"", ""Statik"", ""5"", """"}))"})
        KODLAR.Add({"A1.Add(New ArrayList({""2"", ""MM104"", ""Bilgisayar Destekli Teknik Resim"", ""3"", """"}))"})
        KODLAR.Add({"A1.Add(New ArrayList({""2"", ""MF102"", ""Temel Bilgisayar Bilimleri ve Programlama Dilleri"", ""3"", """"}))"})
        KODLAR.Add({"A1.Add(New ArrayList({""2"", ""TOS203"", ""Davranış Bilimleri"", ""3"", """"}))"})


        ' ToArray turns each ArrayList into an Object array, the form Rows.Add accepts for filling
        ' one cell per column.
        KODLAR.Add({"For Each R As ArrayList In A1 : DGV.Rows.Add(R.ToArray) : Next"})

        KODLAR.Add({""})

        ' The grid is sized to the form with a 50-pixel margin on the right and bottom.
        KODLAR.Add({"DGV.Width = Me.Width - DGV.Left - 50"})
        KODLAR.Add({"DGV.Height = Me.Height - DGV.Top - 50"})
        KODLAR.Add({"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        KODLAR.Add({"DGV.AllowUserToAddRows = False"})

        KODLAR.Add({"DGV.Columns(0).Width = 100"})
        KODLAR.Add({"DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText"})
        KODLAR.Add({"DGV.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft"})
        KODLAR.Add({"DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText"})

        KODLAR.Add({"REM SATIR NUMARALARINI GÜNCELLEME"})
        KODLAR.Add({"DGV.TopLeftHeaderCell.Value = ""SIRA"""})
        KODLAR.Add({"DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        ' The row headers show 1-based numbers, and they must be refreshed whenever rows are added
        ' or removed.
        KODLAR.Add({"For R = 0 To DGV.Rows.Count - 1"})
        KODLAR.Add({"DGV.Rows(R).HeaderCell.Value = (R + 1).ToString"})
        KODLAR.Add({"Next"})
        KODLAR.Add({"DGV.RowHeadersWidth = 90"})

        ' The guard avoids setting a scroll index on an empty grid; otherwise the view jumps to
        ' the last row.
        KODLAR.Add({"If DGV.Rows.Count > 0 Then"})
        KODLAR.Add({"DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1"})
        KODLAR.Add({"End If"})

        KODLAR.Add({"End Sub"})

        KODLAR.Add({""})


        KODLAR.Add({"Private Sub PPDMouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PrintPreviewDialog1.MouseWheel"})
        ' Sends WM_VSCROLL (&H115) to the preview control: wheel down (negative Delta) sends
        ' SB_PAGEDOWN (3) and wheel up sends SB_PAGEUP (2).
        KODLAR.Add({"SendMessage(PrintPreviewDialog1.PrintPreviewControl.Handle, &H115, If(e.Delta < 0, 3, 2), 0)"})
        KODLAR.Add({"End Sub"})

        KODLAR.Add({""})

        KODLAR.Add({"End Class"})
        KODLAR.Add({""})
        KODLAR.Add({""})

        ' The collection is returned in insertion order, which is also the order of the source
        ' lines.
        Return KODLAR
    End Function


End Class
