''' <summary>
''' Lets the user pick a printer in a print dialog, then lists that printer's name, copy count,
''' orientation and paper size as label and value rows in a grid. Each paper dimension is also shown
''' converted to millimetres. The chosen printer name and orientation are copied into PrintDocument1
''' first, so the document's own paper size is listed beside the dialog's. The query runs on load
''' and again from Button1, while Button2 sends a colour-highlighted RTF listing of this class's
''' code to the KOD_GÖSTER_RTF form.
''' </summary>
Public Class YAZICI_BILGISI
    ''' <summary>
    ''' The dialog is shown before the grid is sized, so the sizing below runs whether the user
    ''' confirms or cancels.
    ''' </summary>
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        YAZICI_BİLGİLERİ()
        ' Width and height each leave 100 pixels of the available space unused; an 800 by 600 form
        ' with the grid's Top at 50 gives a grid 700 wide and 450 high.
        DataGridView1.Width = Me.Width - 100
        DataGridView1.Height = Me.Height - DataGridView1.Top - 100
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()
    End Sub
    Private Sub YAZICI_BİLGİLERİ()
        ' Cancelling leaves PrintDocument1 and the grid untouched, so rows from an earlier run
        ' stay visible, and a cancel on first load leaves the grid empty.
        If PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Copied before the rows are built, so the PrintDocument1 rows below are read after the
        ' document points at the selected printer and orientation.
        PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = _
        PrintDialog1.PrinterSettings.PrinterName

        PrintDocument1.DefaultPageSettings.Landscape = _
        PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape

        ' Clearing first stops repeated runs from appending a second set of rows; each Add passes
        ' a label and a value, so the grid needs at least two columns defined in the designer.
        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add("PrintDialog1.PrinterSettings.PrinterName", _
        PrintDialog1.PrinterSettings.PrinterName)


        DataGridView1.Rows.Add("PrintDialog1.PrinterSettings.Copies", _
        PrintDialog1.PrinterSettings.Copies)

        DataGridView1.Rows.Add("PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape", _
        PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape)

        DataGridView1.Rows.Add("PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Width", _
        PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Width)

        ' PaperSize is in hundredths of an inch and one hundredth of an inch is 0.254 mm, so a
        ' width of 827 becomes 210.058 mm.
        DataGridView1.Rows.Add("PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Width * 0.254 ", _
        PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Width * 0.254)

        DataGridView1.Rows.Add("PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Height", _
        PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Height)


        DataGridView1.Rows.Add("PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Height * 0.254 ", _
        PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Height * 0.254)


        ' The same four measurements, read from PrintDocument1 instead of the dialog, so the two
        ' sources can be compared row by row.
        DataGridView1.Rows.Add("PrintDocument1.DefaultPageSettings.PaperSize.Width", _
        PrintDocument1.DefaultPageSettings.PaperSize.Width)
        DataGridView1.Rows.Add("PrintDocument1.DefaultPageSettings.PaperSize.Width * 0.254", _
        PrintDocument1.DefaultPageSettings.PaperSize.Width * 0.254)

        DataGridView1.Rows.Add("PrintDocument1.DefaultPageSettings.PaperSize.Height", _
        PrintDocument1.DefaultPageSettings.PaperSize.Height)
        DataGridView1.Rows.Add("PrintDocument1.DefaultPageSettings.PaperSize.Height * 0.254", _
        PrintDocument1.DefaultPageSettings.PaperSize.Height * 0.254)

        ' Hides the blank new-row line and the row selector column so only the listed values show,
        ' then fits columns and rows to their content.
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.RowHeadersVisible = False
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Reopens the print dialog and rebuilds the grid for a new printer choice.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        YAZICI_BİLGİLERİ()
    End Sub

    ''' <summary>
    ''' The listing is a fixed copy typed into these strings, not read from the source, so any
    ''' change to the methods above must be repeated here by hand to keep it matching.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim r As New Text.StringBuilder
        r.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' Colour indexes used below: \cf1 for keywords, \cf3 for plain text, \cf4 for type names
        ' and \cf5 for string literals, with \highlight2 as the white background.
        r.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        ' \fs19 gives 9.5-point text because RTF sizes are in half points; each \par ends a
        ' displayed line, while the newline added by AppendLine is ignored by RTF.
        r.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 YAZICI_BILGISI\cf3\par")
        r.AppendLine("\par")
        r.AppendLine("\cf1 Private\cf3  \cf1 Sub\cf3  Form3_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        r.AppendLine("YAZICI_B\f1\u304?\f0 LG\f1\u304?\f0 LER\f1\u304?\f0 ()\par")
        r.AppendLine("\par")
        r.AppendLine("DataGridView1.Width = \cf1 Me\cf3 .Width - 100\par")
        r.AppendLine("DataGridView1.Height = \cf1 Me\cf3 .Height - DataGridView1.Top - 100\par")
        r.AppendLine("DataGridView1.AutoResizeColumns()\par")
        r.AppendLine("DataGridView1.AutoResizeRows()\par")
        r.AppendLine("\cf1 End\cf3  \cf1 Sub\cf3\par")
        r.AppendLine("\par")
        r.AppendLine("\cf1 Private\cf3  \cf1 Sub\cf3  YAZICI_B\f1\u304?\f0 LG\f1\u304?\f0 LER\f1\u304?\f0 ()\par")
        r.AppendLine("\cf1 If\cf3  PrintDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        r.AppendLine("PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = _\par")
        r.AppendLine("PrintDialog1.PrinterSettings.PrinterName\par")
        r.AppendLine("PrintDocument1.DefaultPageSettings.Landscape = _\par")
        r.AppendLine("PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape\par")
        r.AppendLine("\par")
        r.AppendLine("DataGridView1.Rows.Clear()\par")
        ' Doubled quotes inside the Visual Basic literal put a single quote character into the
        ' RTF.
        r.AppendLine("DataGridView1.Rows.Add(\cf5 ""PrintDialog1.PrinterSettings.PrinterName""\cf3 , _\par")
        r.AppendLine("PrintDialog1.PrinterSettings.PrinterName)\par")
        r.AppendLine("\par")
        r.AppendLine("\par")
        r.AppendLine("DataGridView1.Rows.Add(\cf5 ""PrintDialog1.PrinterSettings.Copies""\cf3 , _\par")
        r.AppendLine("PrintDialog1.PrinterSettings.Copies)\par")
        r.AppendLine("\par")
        r.AppendLine("DataGridView1.Rows.Add(\cf5 ""PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape""\cf3 , _\par")
        r.AppendLine("PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape)\par")
        r.AppendLine("\par")
        r.AppendLine("DataGridView1.Rows.Add(\cf5 ""PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Width""\cf3 , _\par")
        r.AppendLine("PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Width)\par")
        r.AppendLine("\par")
        r.AppendLine("DataGridView1.Rows.Add(\cf5 ""PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Width * 0.254 ""\cf3 , _\par")
        r.AppendLine("PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Width * 0.254)\par")
        r.AppendLine("\par")
        r.AppendLine("DataGridView1.Rows.Add(\cf5 ""PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Height""\cf3 , _\par")
        r.AppendLine("PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Height)\par")
        r.AppendLine("\par")
        r.AppendLine("DataGridView1.Rows.Add(\cf5 ""PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Height * 0.254 ""\cf3 , _\par")
        r.AppendLine("PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Height * 0.254)\par")
        r.AppendLine("\par")
        r.AppendLine("DataGridView1.Rows.Add(\cf5 ""PrintDocument1.DefaultPageSettings.PaperSize.Width""\cf3 , _\par")
        r.AppendLine("PrintDocument1.DefaultPageSettings.PaperSize.Width)\par")
        r.AppendLine("DataGridView1.Rows.Add(\cf5 ""PrintDocument1.DefaultPageSettings.PaperSize.Width * 0.254""\cf3 , _\par")
        r.AppendLine("PrintDocument1.DefaultPageSettings.PaperSize.Width * 0.254)\par")
        r.AppendLine("\par")
        r.AppendLine("DataGridView1.Rows.Add(\cf5 ""PrintDocument1.DefaultPageSettings.PaperSize.Height""\cf3 , _\par")
        r.AppendLine("PrintDocument1.DefaultPageSettings.PaperSize.Height)\par")
        r.AppendLine("DataGridView1.Rows.Add(\cf5 ""PrintDocument1.DefaultPageSettings.PaperSize.Height * 0.254""\cf3 , _\par")
        r.AppendLine("PrintDocument1.DefaultPageSettings.PaperSize.Height * 0.254)\par")
        r.AppendLine("\par")
        r.AppendLine("DataGridView1.AllowUserToAddRows = \cf1 False\cf3\par")
        r.AppendLine("DataGridView1.RowHeadersVisible = \cf1 False\cf3\par")
        r.AppendLine("DataGridView1.AutoResizeColumns()\par")
        r.AppendLine("DataGridView1.AutoResizeRows()\par")
        r.AppendLine("\cf1 End\cf3  \cf1 Sub\cf3\par")
        r.AppendLine("\par")
        r.AppendLine("\cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        r.AppendLine("YAZICI_B\f1\u304?\f0 LG\f1\u304?\f0 LER\f1\u304?\f0 ()\par")
        r.AppendLine("\cf1 End\cf3  \cf1 Sub\cf3\par")
        ' \pard, \cf0 and \highlight0 reset paragraph, colour and highlight before the closing
        ' brace ends the group opened in the header.
        r.AppendLine("\pard\cf1 End\cf3  \cf1 Class\cf0\highlight0\f2\fs29\par")
        r.AppendLine("}")
        ' Assigning Rtf parses the whole built string, so malformed RTF from the lines above is
        ' rejected at this point.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = r.ToString
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.5
        ' Offers this form's Name plus .DOC as the save name; FORM_CALL receives the same Name.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
