''' <summary>
''' Keeps a grid of applicant rows. Column 0 holds a text label, columns 1, 3 and 5 hold scores,
''' columns 2, 4 and 6 hold their percentage weights, and column 7 receives the rounded weighted
''' total. Rows enter the grid by typing, from the sample-data menu or from a tab-separated text
''' file, and leave it as a tab-separated file or as clipboard text, always in column order 0 to 7.
''' The calculate command fills column 7, and the sort command then orders that column descending,
''' with the SortCompare handler ordering mixed numeric and text values. A further menu shows a
''' fixed RTF text in another form, and two helpers store the dialogs' file names in the registry
''' per form.
''' </summary>
Public Class YUKSEKLISANS

    Private Sub KAYDETToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KAYDETToolStripMenuItem.Click
        ' Filter and default name are reset on every click, so the dialog always proposes the same
        ' file name whatever was chosen before.
        SaveFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        SaveFileDialog1.FileName = "SIRALA.TXT"
        ' Cancelling returns before any file is opened, so an existing file stays untouched.
        If SaveFileDialog1.ShowDialog() <> _
        Windows.Forms.DialogResult.OK Then Exit Sub

        ' Output mode creates or truncates the file. File number 1 is also used by the open
        ' handler, which works only because each handler closes it before returning.
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        ' Rows.Count - 2 stops before the grid's last row, the uncommitted new-entry row when
        ' users may add rows.
        For R = 0 To DataGridView1.Rows.Count - 2
            ' Cells are tab-separated with a trailing tab after column 7. A Nothing cell
            ' concatenates as empty text, so field positions stay fixed.
            PrintLine(1, _
           DataGridView1(0, R).Value & Chr(9) & _
           DataGridView1(1, R).Value & Chr(9) & _
           DataGridView1(2, R).Value & Chr(9) & _
           DataGridView1(3, R).Value & Chr(9) & _
           DataGridView1(4, R).Value & Chr(9) & _
           DataGridView1(5, R).Value & Chr(9) & _
           DataGridView1(6, R).Value & Chr(9) & _
           DataGridView1(7, R).Value & Chr(9))
        Next
        ' Called with no arguments, FileClose closes every file opened through FileOpen, not only
        ' number 1.
        FileClose()
        MsgBox("KAYIT TAMAMLANDI")

    End Sub

    Private Sub AÇToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AÇToolStripMenuItem.Click
        OpenFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        OpenFileDialog1.FileName = "SIRALA.TXT"
        If OpenFileDialog1.ShowDialog() <> _
        Windows.Forms.DialogResult.OK Then Exit Sub

        ' Loaded rows are appended after the existing ones, because the grid is not cleared first.
        ' Header numbers are refreshed only when the calculate or sample menus run.
        FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)
        Do While Not EOF(1)
            ' TrimEnd strips the trailing tab written on save, so Split yields no extra empty
            ' field. Because it strips every trailing tab, empty cells at the end are dropped too:
            ' "X\t40\t25\t\t\t\t\t\t" fills only columns 0 to 2. All values arrive as strings.
            DataGridView1.Rows.Add(Split(LineInput(1).TrimEnd(Chr(9)), Chr(9)))
        Loop
        FileClose()
        MsgBox("BİLGİLER YÜKLENDİ")
    End Sub

    Private Sub HESAPLAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HESAPLAToolStripMenuItem.Click
        For R = 0 To DataGridView1.Rows.Count - 2
            ' Convert.ToString turns a Nothing cell into "", so never-edited cells also get
            ' defaults. The defaults 25, 25 and 50 total 100, so the result stays on the score
            ' scale.
            If Convert.ToString(DataGridView1(2, R).Value) = "" Then DataGridView1(2, R).Value = "25"
            If Convert.ToString(DataGridView1(4, R).Value) = "" Then DataGridView1(4, R).Value = "25"
            If Convert.ToString(DataGridView1(6, R).Value) = "" Then DataGridView1(6, R).Value = "50"

            ' Cell values are Object, so the arithmetic relies on late-bound conversion of the
            ' stored strings to Double. Math.Round then uses banker's rounding. For scores 40, 80
            ' and 75 with weights 25, 25 and 50, the sum is 10 + 20 + 37.5 = 67.5, which rounds to
            ' the even 68. The stored result is a Double, not a string.
            DataGridView1(7, R).Value =
            Math.Round(
            DataGridView1(1, R).Value * DataGridView1(2, R).Value / 100 +
            DataGridView1(3, R).Value * DataGridView1(4, R).Value / 100 +
             DataGridView1(5, R).Value * DataGridView1(6, R).Value / 100
             )
        Next
        ' Headers are numbered from 1 in the current row order. A later sort moves header cells
        ' with their rows, so the numbers reorder only when this line runs again.
        For r = 0 To DataGridView1.Rows.Count - 2 : DataGridView1.Rows(r).HeaderCell.Value = (r + 1).ToString : Next
        ' Resizing after the totals are written lets columns fit the new values.
        DataGridView1.AutoResizeColumns() : DataGridView1.AutoResizeRows()
    End Sub

    Private Sub SIRALAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SIRALAToolStripMenuItem.Click
        ' Descending puts the highest total first. Column 7 can hold Doubles from the calculate
        ' step and strings from a loaded file, so the SortCompare handler decides the mixed
        ' comparisons.
        DataGridView1.Sort(DataGridView1.Columns(7), _
                  System.ComponentModel.ListSortDirection.Descending)
    End Sub

    Private Sub DataGridView1_SortCompare(sender As Object, e As DataGridViewSortCompareEventArgs) Handles DataGridView1.SortCompare
        ' Other columns, and pairs containing a Nothing cell, keep the grid's default comparison.
        If e.Column.Index <> 7 OrElse e.CellValue1 Is Nothing OrElse e.CellValue2 Is Nothing Then Exit Sub
        ' Pairs of the same type, such as two Doubles, also keep the default comparison. Only
        ' mixed-type pairs are handled below.
        If e.CellValue1.GetType() Is e.CellValue2.GetType() Then Exit Sub
        ' A Double 68 against a loaded string "70" is compared numerically when both convert.
        ' CompareTo gives a negative, zero or positive result, as the grid expects.
        If IsNumeric(e.CellValue1) AndAlso IsNumeric(e.CellValue2) Then
            e.SortResult = CDbl(e.CellValue1).CompareTo(CDbl(e.CellValue2))
        Else
            ' If either value is not numeric, both are compared as culture-sensitive text.
            e.SortResult = String.Compare(Convert.ToString(e.CellValue1), Convert.ToString(e.CellValue2))
        End If
        ' Handled = True makes the grid use SortResult instead of its own comparison.
        e.Handled = True
    End Sub

    Private Sub SATIRLARISİLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SATIRLARISİLToolStripMenuItem.Click
        ' Removes all committed rows at once, with no confirmation and no save.
        DataGridView1.Rows.Clear()
    End Sub

    Private Sub BAŞVURULARToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BAŞVURULARToolStripMenuItem.Click
        ' Replaces the grid contents with five fixed rows of seven values each. Column 7 stays
        ' empty until calculate runs.
        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add("MERT KARACA", "40", "25", "80", "25", "75", "50")
        DataGridView1.Rows.Add("AYŞE GÜNDÜZ", "50", "25", "70", "25", "65", "50")
        DataGridView1.Rows.Add("VELİ GÜNEY", "30", "25", "65", "25", "75", "50")
        DataGridView1.Rows.Add("FATMA GÜNER", "90", "25", "80", "25", "85", "50")
        DataGridView1.Rows.Add("AHMET YILDIZ", "75", "25", "76", "25", "55", "50")

        ' Same numbering and resizing as in the calculate handler, so sample rows show headers 1
        ' to 5.
        For r = 0 To DataGridView1.Rows.Count - 2 : DataGridView1.Rows(r).HeaderCell.Value = (r + 1).ToString : Next
        DataGridView1.AutoResizeColumns() : DataGridView1.AutoResizeRows()
    End Sub

    Private Sub KOPYALAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KOPYALAToolStripMenuItem.Click
        ' Each iteration appends to the current clipboard text, so clearing first keeps earlier
        ' clipboard contents out of the copy.
        Clipboard.Clear()
        For R = 0 To DataGridView1.Rows.Count - 2
            ' The clipboard is read back and rewritten once per row, growing by one line each
            ' time. Lines end with CRLF and carry no trailing tab, unlike the saved file.
            Clipboard.SetText(Clipboard.GetText &
                    DataGridView1(0, R).Value & Chr(9) &
                    DataGridView1(1, R).Value & Chr(9) &
                    DataGridView1(2, R).Value & Chr(9) &
                    DataGridView1(3, R).Value & Chr(9) &
                    DataGridView1(4, R).Value & Chr(9) &
                    DataGridView1(5, R).Value & Chr(9) &
                    DataGridView1(6, R).Value & Chr(9) &
                    DataGridView1(7, R).Value & vbCrLf
                    )
        Next
        MsgBox("HAFIZAYA ALINDI")
    End Sub

    ''' <summary>
    ''' Returns a fixed string literal without computing anything. The return type is left as the
    ''' default Object.
    ''' </summary>
    Function KONU01()
        Dim METİN As String
        ' The literal is complete RTF markup with font and color tables, so assigning it to a
        ' RichTextBox.Rtf property renders colored text. The doubled quotes are VB escapes for
        ' single quote characters inside the RTF.
        METİN = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 YUKSEKLISANS\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  KAYDETToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  KAYDETToolStripMenuItem.Click\par   SaveFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par   SaveFileDialog1.FileName = \cf5 ""SIRALA.TXT""\cf3\par   \cf1 If\cf3  SaveFileDialog1.ShowDialog() <> _\par       Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par \par   FileOpen(1, SaveFileDialog1.FileName, \cf4 OpenMode\cf3 .Output)\par   \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 2\par    PrintLine(1, _\par            DataGridView1(0, R).Value & Chr(9) & _\par            DataGridView1(1, R).Value & Chr(9) & _\par            DataGridView1(2, R).Value & Chr(9) & _\par            DataGridView1(3, R).Value & Chr(9) & _\par            DataGridView1(4, R).Value & Chr(9) & _\par            DataGridView1(5, R).Value & Chr(9) & _\par            DataGridView1(6, R).Value & Chr(9) & _\par            DataGridView1(7, R).Value & Chr(9))\par   \cf1 Next\cf3\par   FileClose()\par   MsgBox(\cf5 ""KAYIT TAMAMLANDI""\cf3 )\par \par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  A\f1\'c7\f0 ToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  A\f1\'c7\f0 ToolStripMenuItem.Click\par   OpenFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par   OpenFileDialog1.FileName = \cf5 ""SIRALA.TXT""\cf3\par   \cf1 If\cf3  OpenFileDialog1.ShowDialog() <> _\par       Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par \par   FileOpen(1, OpenFileDialog1.FileName, \cf4 OpenMode\cf3 .Input)\par   \cf1 Do\cf3  \cf1 While\cf3  \cf1 Not\cf3  EOF(1)\par    DataGridView1.Rows.Add(Split(LineInput(1), Chr(9)))\par   \cf1 Loop\cf3\par   FileClose()\par   MsgBox(\cf5 ""B\f2\u304?\f0 LG\f2\u304?\f0 LER Y\f1\'dc\f0 KLEND\f2\u304?\f0 ""\cf3 )\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  HESAPLAToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  HESAPLAToolStripMenuItem.Click\par   \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 2\par    \cf1 If\cf3  DataGridView1(2, R).Value = \cf5 """"\cf3  \cf1 Then\cf3  DataGridView1(2, R).Value = \cf5 ""25""\cf3\par    \cf1 If\cf3  DataGridView1(4, R).Value = \cf5 """"\cf3  \cf1 Then\cf3  DataGridView1(4, R).Value = \cf5 ""25""\cf3\par    \cf1 If\cf3  DataGridView1(6, R).Value = \cf5 """"\cf3  \cf1 Then\cf3  DataGridView1(6, R).Value = \cf5 ""50""\cf3\par \par    DataGridView1(7, R).Value = _\par        \cf4 Math\cf3 .Round( _\par    DataGridView1(1, R).Value * DataGridView1(2, R).Value / 100 + _\par    DataGridView1(3, R).Value * DataGridView1(4, R).Value / 100 + _\par     DataGridView1(5, R).Value * DataGridView1(6, R).Value / 100 _\par     )\par   \cf1 Next\cf3\par   \cf1 For\cf3  r = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 2 : DataGridView1.Rows(r).HeaderCell.Value = (r + 1).ToString : \cf1 Next\cf3\par   DataGridView1.AutoResizeColumns() : DataGridView1.AutoResizeRows()\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  SIRALAToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  SIRALAToolStripMenuItem.Click\par   DataGridView1.Sort(DataGridView1.Columns(7), _\par              System.ComponentModel.\cf4 ListSortDirection\cf3 .Descending)\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  SATIRLARIS\f2\u304?\f0 LToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  SATIRLARIS\f2\u304?\f0 LToolStripMenuItem.Click\par   DataGridView1.Rows.Clear()\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  BA\f2\'aa\f0 VURULARToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  BA\f2\'aa\f0 VURULARToolStripMenuItem.Click\par   DataGridView1.Rows.Clear()\par   DataGridView1.Rows.Add(\cf5 ""MERT KARACA""\cf3 , \cf5 ""40""\cf3 , \cf5 ""25""\cf3 , \cf5 ""80""\cf3 , \cf5 ""25""\cf3 , \cf5 ""75""\cf3 , \cf5 ""50""\cf3 )\par   DataGridView1.Rows.Add(\cf5 ""AY\f2\'aa\f0 E G\f1\'dc\f0 ND\f1\'dc\f0 Z""\cf3 , \cf5 ""50""\cf3 , \cf5 ""25""\cf3 , \cf5 ""70""\cf3 , \cf5 ""25""\cf3 , \cf5 ""65""\cf3 , \cf5 ""50""\cf3 )\par   DataGridView1.Rows.Add(\cf5 ""VEL\f2\u304?\f0  G\f1\'dc\f0 NEY""\cf3 , \cf5 ""30""\cf3 , \cf5 ""25""\cf3 , \cf5 ""65""\cf3 , \cf5 ""25""\cf3 , \cf5 ""75""\cf3 , \cf5 ""50""\cf3 )\par   DataGridView1.Rows.Add(\cf5 ""FATMA G\f1\'dc\f0 NER""\cf3 , \cf5 ""90""\cf3 , \cf5 ""25""\cf3 , \cf5 ""80""\cf3 , \cf5 ""25""\cf3 , \cf5 ""85""\cf3 , \cf5 ""50""\cf3 )\par   DataGridView1.Rows.Add(\cf5 ""AHMET YILDIZ""\cf3 , \cf5 ""75""\cf3 , \cf5 ""25""\cf3 , \cf5 ""76""\cf3 , \cf5 ""25""\cf3 , \cf5 ""55""\cf3 , \cf5 ""50""\cf3 )\par \par   \cf1 For\cf3  r = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 2 : DataGridView1.Rows(r).HeaderCell.Value = (r + 1).ToString : \cf1 Next\cf3\par   DataGridView1.AutoResizeColumns() : DataGridView1.AutoResizeRows()\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  KOPYALAToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  KOPYALAToolStripMenuItem.Click\par   \cf4 Clipboard\cf3 .Clear()\par   \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 2\par    \cf4 Clipboard\cf3 .SetText(\cf4 Clipboard\cf3 .GetText & _\par                    DataGridView1(0, R).Value & Chr(9) & _\par                    DataGridView1(1, R).Value & Chr(9) & _\par                    DataGridView1(2, R).Value & Chr(9) & _\par                    DataGridView1(3, R).Value & Chr(9) & _\par                    DataGridView1(4, R).Value & Chr(9) & _\par                    DataGridView1(5, R).Value & Chr(9) & _\par                    DataGridView1(6, R).Value & Chr(9) & _\par                    DataGridView1(7, R).Value & vbCrLf _\par                    )\par   \cf1 Next\cf3\par   MsgBox(\cf5 ""HAFIZAYA ALINDI""\cf3 )\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par \cf1 End\cf3  \cf1 Class\cf3\par \pard\cf0\highlight0\f3\fs29\par }"
        Return METİN
    End Function
    Private Sub KODGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODGÖSTERToolStripMenuItem.Click
        ' Sets the viewer form's default instance before Show, so the text is already present when
        ' the form appears.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.5
        ' Presets the viewer's save dialog file name.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "YUKSEK LISANS.DOC"
        ' Passes this form's Name into the viewer's FORM_CALL member.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub

    Sub REGISTRY_SETVALUE()
        ' On Error Resume Next lets each write fail on its own: if the first SetValue fails, the
        ' second is still attempted, and no error reaches the caller.
        On Error Resume Next
        ' Values go under HKEY_CURRENT_USER\SOFTWARE\<product name>. The form name prefixes each
        ' value name, so several forms can share one key. SetValue creates the key if it is
        ' missing.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName,
      Me.Name & "\OpenFileDialog1.FileName", OpenFileDialog1.FileName)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName,
                          Me.Name & "\SaveFileDialog1.FileName", SaveFileDialog1.FileName)
    End Sub
    Sub REGISTRY_GETVALUE()
        ' The third argument is returned when the value is absent. GetValue returns Nothing when
        ' the key itself is missing. Unlike the setter, no error trap is active here.
        OpenFileDialog1.FileName = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName,
                       Me.Name & "\OpenFileDialog1.FileName", "DOSYA1.TXT")
        SaveFileDialog1.FileName = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\" & Application.ProductName,
                 Me.Name & "\SaveFileDialog1.FileName", "DOSYA1.TXT")
    End Sub

End Class
