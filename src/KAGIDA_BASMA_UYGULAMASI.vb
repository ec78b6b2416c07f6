' Prints a fixed table of the numbers 1 to 20 with their squares, cubes and square roots, and
' shows a colored RTF listing of form source. Both print buttons share PrintDocument1:
' Button1_Click previews it, and Button2_Click sends it to the printer picked in PrintDialog1.
' Each path raises PrintDocument1_PrintPage, which draws the whole table on one page in millimeter
' units. Button3_Click builds an RTF string by hand and passes it, with a save file name and this
' form's Name, to the KOD_GÖSTER_RTF form before showing it.
Imports System.Drawing.Printing
Public Class KAGIDA_BASMA_UYGULAMASI

    ''' <summary>
    ''' Also bound to Button2.Click, so a Button2 click opens this preview in addition to running
    ''' Button2_Click.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click, Button2.Click
        ' PrintPreviewDialog derives from Form; the cast reaches the Form's WindowState so the
        ' preview opens maximized.
        DirectCast(PrintPreviewDialog1, Form).WindowState = FormWindowState.Maximized
        PrintPreviewDialog1.Document = PrintDocument1
        ' Modal: the preview renders the page by raising PrintPage and returns only when the
        ' dialog closes.
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Assigning the document first lets the dialog show and edit PrintDocument1's printer
        ' settings.
        PrintDialog1.Document = PrintDocument1
        ' Cancelling or closing the dialog ends here without printing.
        If PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Portrait is forced whatever orientation the dialog chose.
        PrintDocument1.DefaultPageSettings.Landscape = False
        ' PrintDialog1.Document is PrintDocument1, so copies and other settings chosen in the
        ' dialog are applied to it directly.
        PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
        ' A preview under Mono leaves its preview controller on the document, which would print nowhere.
        If PrintDocument1.PrintController.IsPreview Then PrintDocument1.PrintController = New Printing.StandardPrintController
        ' Raises PrintPage; since HasMorePages is never set, a single page is printed.
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' Draws a title, a header row and 20 data rows in four 20 mm columns, each cell a thin
    ''' rectangle holding its text. All GDI objects are created here and disposed at the end, so
    ''' each preview or print builds its own.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim YAZI_SOL As New StringFormat
        YAZI_SOL.LineAlignment = StringAlignment.Near
        YAZI_SOL.Alignment = StringAlignment.Near

        ' Far alignment puts the text's right edge at the given x, so numbers end at a column's
        ' right border.
        Dim YAZI_SAG As New StringFormat
        YAZI_SAG.LineAlignment = StringAlignment.Near
        YAZI_SAG.Alignment = StringAlignment.Far

        ' Center alignment centers the text on the given x.
        Dim YAZI_ORTA As New StringFormat
        YAZI_ORTA.LineAlignment = StringAlignment.Near
        YAZI_ORTA.Alignment = StringAlignment.Center

        Dim FONT1 As Font = New Font("Arial", 12)
        Dim FONT2 As Font = New Font("Arial", 14, FontStyle.Bold Or FontStyle.Italic)
        Dim FONT3 As Font = New Font("ARIAL", 16, FontStyle.Bold Or FontStyle.Italic)
        ' The width is in page units, so it becomes a 0.1 mm line once PageUnit is set to
        ' millimeters.
        Dim PEN1 As Pen = New Pen(Brushes.Black, 0.1)

        ' From here on, all coordinates and sizes, including the measured heights, are in
        ' millimeters; this must come before MeasureString.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        ' The SizeF height is rounded to Integer, e.g. 6.4 mm becomes 6, so row heights are whole
        ' millimeters and stay in step with the integer Y1.
        Dim YAZI_YUKSEKLIĞI As Integer = e.Graphics.MeasureString("H", FONT1).Height
        Dim YAZI_YUKSEKLIĞI2 As Integer = e.Graphics.MeasureString("H", FONT2).Height

        ' Centered on x = 100 mm, the middle of the 60–140 mm table, 30 mm from the top.
        e.Graphics.DrawString("ÇARPIM TABLOSU", _
                              FONT3, Brushes.Black, 100, 30, YAZI_ORTA)
        ' Y1 is the reference of the current row; each cell's top is Y1 minus one FONT1 height, so
        ' the header's top is 50 - YAZI_YUKSEKLIĞI.
        Dim Y1 As Integer = 50
        ' Column borders: four columns, each 20 mm wide; cell i spans X1(i) to X1(i+1).
        Dim X1() As Integer = {60, 80, 100, 120, 140}
        '-----------------------------
        e.Graphics.DrawRectangle(PEN1, X1(0), Y1 - YAZI_YUKSEKLIĞI, X1(1) - X1(0), YAZI_YUKSEKLIĞI2)
        ' Right-aligned at X1(1) = 80, so the text ends at the first column's right border.
        e.Graphics.DrawString("X", FONT2, Brushes.Black, X1(1), Y1 - YAZI_YUKSEKLIĞI, YAZI_SAG)

        e.Graphics.DrawRectangle(PEN1, X1(1), Y1 - YAZI_YUKSEKLIĞI, X1(2) - X1(1), YAZI_YUKSEKLIĞI2)
        e.Graphics.DrawString("x ^ 2", FONT2, Brushes.Black, X1(2), Y1 - YAZI_YUKSEKLIĞI, YAZI_SAG)

        e.Graphics.DrawRectangle(PEN1, X1(2), Y1 - YAZI_YUKSEKLIĞI, X1(3) - X1(2), YAZI_YUKSEKLIĞI2)
        e.Graphics.DrawString("x ^ 3", FONT2, Brushes.Black, X1(3), Y1 - YAZI_YUKSEKLIĞI, YAZI_SAG)

        e.Graphics.DrawRectangle(PEN1, X1(3), Y1 - YAZI_YUKSEKLIĞI, X1(4) - X1(3), YAZI_YUKSEKLIĞI2)
        ' Centered in the last column at 120 + 20 \ 2 = 130 mm; \ is integer division.
        e.Graphics.DrawString("X^0.5", FONT2, Brushes.Black, _
                              X1(3) + (X1(4) - X1(3)) \ 2, Y1 - YAZI_YUKSEKLIĞI, YAZI_ORTA)
        ' The header is YAZI_YUKSEKLIĞI2 tall but starts at Y1 - YAZI_YUKSEKLIĞI, so adding
        ' YAZI_YUKSEKLIĞI2 puts the first data row's top exactly at the header's bottom.
        Y1 += YAZI_YUKSEKLIĞI2

        ' Twenty fixed rows; the table's bottom lands at 50 + YAZI_YUKSEKLIĞI2 + 19 *
        ' YAZI_YUKSEKLIĞI mm and must fit, since no further page is requested.
        For x = 1 To 20
            e.Graphics.DrawRectangle(PEN1, X1(0), Y1 - YAZI_YUKSEKLIĞI, X1(1) - X1(0), YAZI_YUKSEKLIĞI)
            ' The Integer is implicitly converted to its string form.
            e.Graphics.DrawString(x, FONT1, Brushes.Black, X1(1), Y1 - YAZI_YUKSEKLIĞI, YAZI_SAG)

            e.Graphics.DrawRectangle(PEN1, X1(1), Y1 - YAZI_YUKSEKLIĞI, X1(2) - X1(1), YAZI_YUKSEKLIĞI)
            ' ^ yields a Double, which converts to text without a decimal part for these whole
            ' results, e.g. 400 for x = 20.
            e.Graphics.DrawString(x ^ 2, FONT1, Brushes.Black, X1(2), Y1 - YAZI_YUKSEKLIĞI, YAZI_SAG)

            e.Graphics.DrawRectangle(PEN1, X1(2), Y1 - YAZI_YUKSEKLIĞI, X1(3) - X1(2), YAZI_YUKSEKLIĞI)
            e.Graphics.DrawString(x ^ 3, FONT1, Brushes.Black, X1(3), Y1 - YAZI_YUKSEKLIĞI, YAZI_SAG)

            e.Graphics.DrawRectangle(PEN1, X1(3), Y1 - YAZI_YUKSEKLIĞI, X1(4) - X1(3), YAZI_YUKSEKLIĞI)
            ' Rounded to three decimals, e.g. x = 2 gives 1.414; the Double-to-string conversion
            ' uses the current culture's decimal separator.
            e.Graphics.DrawString(Math.Round(Math.Sqrt(x), 3), FONT1, Brushes.Black, _
                                  X1(3) + (X1(4) - X1(3)) \ 2, Y1 - YAZI_YUKSEKLIĞI, YAZI_ORTA)

            ' Advancing by one FONT1 height makes the next row's rectangles share this row's
            ' bottom edge.
            Y1 += YAZI_YUKSEKLIĞI
        Next

        ' Fonts, pen and string formats hold GDI+ resources and are released for every page drawn.
        FONT1.Dispose()
        FONT2.Dispose()
        FONT3.Dispose()
        PEN1.Dispose()
        YAZI_SOL.Dispose()
        YAZI_SAG.Dispose()
        YAZI_ORTA.Dispose()
    End Sub

    ''' <summary>
    ''' Builds an RTF document line by line and displays it in KOD_GÖSTER_RTF's RichTextBox1.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim SB As New System.Text.StringBuilder
        ' RTF header: ANSI code page 1254 and a font table whose \fN indexes are used below; \f1
        ' and \f2 carry the charsets used for the Turkish letters.
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset0 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' Color table; \cfN and \highlightN in later lines index it, with index 0 being the
        ' default color.
        SB.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        ' In the listing, \cf1 colors keywords, \cf3 plain text, \cf4 type names and \cf5 string
        ' literals; \par ends each listed line.
        SB.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 KAGIDA_BASMA_UYGULAMASI\cf3\par")

        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click, Button2.Click\par")
        SB.AppendLine("  \cf1 DirectCast\cf3 (PrintPreviewDialog1, \cf4 Form\cf3 ).WindowState = \cf4 FormWindowState\cf3 .Maximized\par")
        SB.AppendLine("  PrintPreviewDialog1.Document = PrintDocument1\par")
        SB.AppendLine("  PrintPreviewDialog1.ShowDialog()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        SB.AppendLine("  \cf1 If\cf3  PrintDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  PrintDocument1.DefaultPageSettings.Landscape = \cf1 False\cf3\par")
        SB.AppendLine("  PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName\par")
        SB.AppendLine("  PrintDocument1.Print()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  PrintDocument1_PrintPage(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.Drawing.Printing.\cf4 PrintPageEventArgs\cf3 ) \cf1 Handles\cf3  PrintDocument1.PrintPage\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  YAZI_SOL \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        SB.AppendLine("  YAZI_SOL.LineAlignment = \cf4 StringAlignment\cf3 .Near\par")
        SB.AppendLine("  YAZI_SOL.Alignment = \cf4 StringAlignment\cf3 .Near\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  YAZI_SAG \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        SB.AppendLine("  YAZI_SAG.LineAlignment = \cf4 StringAlignment\cf3 .Near\par")
        SB.AppendLine("  YAZI_SAG.Alignment = \cf4 StringAlignment\cf3 .Far\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  YAZI_ORTA \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        SB.AppendLine("  YAZI_ORTA.LineAlignment = \cf4 StringAlignment\cf3 .Near\par")
        SB.AppendLine("  YAZI_ORTA.Alignment = \cf4 StringAlignment\cf3 .Center\par")
        SB.AppendLine("\par")
        ' Doubled quotes in the VB literal emit a single quote character into the RTF.
        SB.AppendLine("  \cf1 Dim\cf3  FONT1 \cf1 As\cf3  \cf4 Font\cf3  = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , 12)\par")
        SB.AppendLine("  \cf1 Dim\cf3  FONT2 \cf1 As\cf3  \cf4 Font\cf3  = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""Arial""\cf3 , 14, \cf4 FontStyle\cf3 .Bold \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic)\par")
        SB.AppendLine("  \cf1 Dim\cf3  PEN1 \cf1 As\cf3  \cf4 Pen\cf3  = \cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Brushes\cf3 .Black, 0.1)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  e.Graphics.PageUnit = \cf4 GraphicsUnit\cf3 .Millimeter\par")
        SB.AppendLine("  \cf1 Dim\cf3  YAZI_YUKSEKLI\f1\u286?\f0 I \cf1 As\cf3  \cf1 Integer\cf3  = e.Graphics.MeasureString(\cf5 ""H""\cf3 , FONT1).Height\par")
        SB.AppendLine("  \cf1 Dim\cf3  YAZI_YUKSEKLI\f1\u286?\f0 I2 \cf1 As\cf3  \cf1 Integer\cf3  = e.Graphics.MeasureString(\cf5 ""H""\cf3 , FONT2).Height\par")
        SB.AppendLine("\par")
        ' \'c7 is a hex-escaped byte shown in font f2, giving the Ç of the title.
        SB.AppendLine("  e.Graphics.DrawString(\cf5 ""\f2\'c7\f0 ARPIM TABLOSU""\cf3 , _\par")
        SB.AppendLine("                        \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 16, \cf4 FontStyle\cf3 .Bold \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic), \cf4 Brushes\cf3 .Black, 100, 30, YAZI_ORTA)\par")
        SB.AppendLine("  \cf1 Dim\cf3  Y1 \cf1 As\cf3  \cf1 Integer\cf3  = 50\par")
        ' Braces are escaped as \{ and \} because bare braces open and close RTF groups.
        SB.AppendLine("  \cf1 Dim\cf3  X1() \cf1 As\cf3  \cf1 Integer\cf3  = \{60, 80, 100, 120, 140\}\par")
        SB.AppendLine("\par")
        SB.AppendLine("  e.Graphics.DrawRectangle(PEN1, X1(0), Y1 - YAZI_YUKSEKLI\f1\u286?\f0 I, X1(1) - X1(0), YAZI_YUKSEKLI\f1\u286?\f0 I2)\par")
        SB.AppendLine("  e.Graphics.DrawString(\cf5 ""X""\cf3 , FONT2, \cf4 Brushes\cf3 .Black, X1(1), Y1 - YAZI_YUKSEKLI\f1\u286?\f0 I, YAZI_SAG)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  e.Graphics.DrawRectangle(PEN1, X1(1), Y1 - YAZI_YUKSEKLI\f1\u286?\f0 I, X1(2) - X1(1), YAZI_YUKSEKLI\f1\u286?\f0 I2)\par")
        SB.AppendLine("  e.Graphics.DrawString(\cf5 ""x ^ 2""\cf3 , FONT2, \cf4 Brushes\cf3 .Black, X1(2), Y1 - YAZI_YUKSEKLI\f1\u286?\f0 I, YAZI_SAG)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  e.Graphics.DrawRectangle(PEN1, X1(2), Y1 - YAZI_YUKSEKLI\f1\u286?\f0 I, X1(3) - X1(2), YAZI_YUKSEKLI\f1\u286?\f0 I2)\par")
        SB.AppendLine("  e.Graphics.DrawString(\cf5 ""x ^ 3""\cf3 , FONT2, \cf4 Brushes\cf3 .Black, X1(3), Y1 - YAZI_YUKSEKLI\f1\u286?\f0 I, YAZI_SAG)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  e.Graphics.DrawRectangle(PEN1, X1(3), Y1 - YAZI_YUKSEKLI\f1\u286?\f0 I, X1(4) - X1(3), YAZI_YUKSEKLI\f1\u286?\f0 I2)\par")
        SB.AppendLine("  e.Graphics.DrawString(\cf5 ""X^0.5""\cf3 , FONT2, \cf4 Brushes\cf3 .Black, _\par")
        ' \\ emits one backslash, which shows the integer division operator.
        SB.AppendLine("                        X1(3) + (X1(4) - X1(3)) \\ 2, Y1 - YAZI_YUKSEKLI\f1\u286?\f0 I, YAZI_ORTA)\par")
        SB.AppendLine("  Y1 += YAZI_YUKSEKLI\f1\u286?\f0 I2\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 For\cf3  x = 1 \cf1 To\cf3  20\par")
        SB.AppendLine("   e.Graphics.DrawRectangle(PEN1, X1(0), Y1 - YAZI_YUKSEKLI\f1\u286?\f0 I, X1(1) - X1(0), YAZI_YUKSEKLI\f1\u286?\f0 I)\par")
        SB.AppendLine("   e.Graphics.DrawString(x, FONT1, \cf4 Brushes\cf3 .Black, X1(1), Y1 - YAZI_YUKSEKLI\f1\u286?\f0 I, YAZI_SAG)\par")
        SB.AppendLine("\par")
        SB.AppendLine("   e.Graphics.DrawRectangle(PEN1, X1(1), Y1 - YAZI_YUKSEKLI\f1\u286?\f0 I, X1(2) - X1(1), YAZI_YUKSEKLI\f1\u286?\f0 I)\par")
        SB.AppendLine("   e.Graphics.DrawString(x ^ 2, FONT1, \cf4 Brushes\cf3 .Black, X1(2), Y1 - YAZI_YUKSEKLI\f1\u286?\f0 I, YAZI_SAG)\par")
        SB.AppendLine("\par")
        SB.AppendLine("   e.Graphics.DrawRectangle(PEN1, X1(2), Y1 - YAZI_YUKSEKLI\f1\u286?\f0 I, X1(3) - X1(2), YAZI_YUKSEKLI\f1\u286?\f0 I)\par")
        SB.AppendLine("   e.Graphics.DrawString(x ^ 3, FONT1, \cf4 Brushes\cf3 .Black, X1(3), Y1 - YAZI_YUKSEKLI\f1\u286?\f0 I, YAZI_SAG)\par")
        SB.AppendLine("\par")
        SB.AppendLine("   e.Graphics.DrawRectangle(PEN1, X1(3), Y1 - YAZI_YUKSEKLI\f1\u286?\f0 I, X1(4) - X1(3), YAZI_YUKSEKLI\f1\u286?\f0 I)\par")
        SB.AppendLine("   e.Graphics.DrawString(\cf4 Math\cf3 .Round(\cf4 Math\cf3 .Sqrt(x), 3), FONT1, \cf4 Brushes\cf3 .Black, _\par")
        SB.AppendLine("                         X1(3) + (X1(4) - X1(3)) \\ 2, Y1 - YAZI_YUKSEKLI\f1\u286?\f0 I, YAZI_ORTA)\par")
        SB.AppendLine("\par")
        SB.AppendLine("   Y1 += YAZI_YUKSEKLI\f1\u286?\f0 I\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")

        SB.AppendLine("\par")
        SB.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' Resets color and highlight and switches to font f3 before the final paragraph.
        SB.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        ' Closes the group opened by {\rtf1; unbalanced braces would make the text invalid RTF.
        SB.AppendLine("}")
        SB.AppendLine("")

        ' The Rtf setter parses the string, and malformed RTF makes it throw an ArgumentException.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = SB.ToString
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.7
        ' Preset file name offered by the form's SaveFileDialog1.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' Passes this form's Name to KOD_GÖSTER_RTF through FORM_CALL.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Show is modeless, so this handler returns while the listing stays open.
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
