''' <summary>
''' Builds a 0 to 360 degree table of sine, cosine and tangent in DataGridView1 and lays it out as
''' pages of 40 rows drawn in millimetres. ÇİZİM is the single renderer. The on-form preview
''' (ÖNİZLEME, drawing onto a bitmap shown in PictureBox1) calls it directly, and the print preview
''' dialog and the printer reach it through PrintDocument1_PrintPage. Paging is carried by a row
''' index R1 that names the row before the first one drawn. ÇİZİM returns the last row it drew,
''' which becomes the next page's R1. The grid must be filled before any drawing, because the
''' renderer reads headers, cell values and the row count from it.
''' </summary>
Public Class OPT22_TRIG

    ''' <summary>
    ''' The grid is filled before the preview because ÇİZİM reads the column headers, cell values
    ''' and row count from DataGridView1. With no arguments ÖNİZLEME starts at R1 = -1, so the form
    ''' opens showing page 1.
    ''' </summary>
    Private Sub OPT22_TRIG_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AutoScroll = True
        ' AutoScrollMargin adds 20 pixels of scrollable room beyond the farthest control when the
        ' form scrolls.
        AutoScrollMargin = New Size(20, 20)
        DGV1_SETUP() : ÖNİZLEME()
    End Sub

    ''' <summary>
    ''' Rebuilds the columns and the 361 rows (degrees 0 through 360) from scratch, so calling it
    ''' again leaves no old rows or columns behind.
    ''' </summary>
    Private Sub DGV1_SETUP()
        Dim DGV As DataGridView = DataGridView1
        DGV.Columns.Clear()
        ' Each column's name and header text are the same, and ÇİZİM prints these HeaderCell
        ' values as the table headings.
        DGV.Columns.Add("DERECE", "DERECE")
        DGV.Columns.Add("SİNÜS", "SİNÜS")
        DGV.Columns.Add("COSİNÜS", "COSİNÜS")
        DGV.Columns.Add("TANGANT", "TANGANT")

        DGV.Rows.Clear()
        ' DERECE is turned into radians by multiplying by PI / 180, and each value is rounded to
        ' six decimals. For 30 degrees, sine 0.49999999999999994 becomes 0.5 and tangent becomes
        ' 0.57735. For 90 degrees, cosine is about 6.1E-17, which rounding turns into 0.
        For DERECE = 0 To 360
            DGV.Rows.Add(DERECE,
                         Math.Round(Math.Sin(DERECE * Math.PI / 180), 6), _
                         Math.Round(Math.Cos(DERECE * Math.PI / 180), 6), _
                         Math.Round(Math.Tan(DERECE * Math.PI / 180), 6) _
             )
            ' Because PI / 180 is not exact, Math.Tan at 90 and 270 degrees returns a huge finite
            ' number (about 1.6E+16 at 90) instead of failing. So the tangent cell (column index
            ' 3) of the row just added is overwritten with the text TANIMSIZ.
            If DERECE = 90 Or DERECE = 270 Then DataGridView1(3, DGV.Rows.Count - 1).Value = "TANIMSIZ"
        Next DERECE

        ' Stretches the grid down to 50 pixels above the form's bottom edge, measured from the
        ' grid's own top, using the form's height at the moment this runs.
        DGV.Height = Me.Height - DGV.Location.Y - 50
        ' Sizes rows and columns to their content across all 361 rows, and the loop below then
        ' corrects the row heights.
        DGV.AutoResizeRows() : DGV.AutoResizeColumns()
        ' Mono's AutoResizeRows leaves the rows lower than the font, and Mono draws no text in such a row.
        For Each R As DataGridViewRow In DGV.Rows : R.Height = Math.Max(R.Height, TextRenderer.MeasureText("Ag", DGV.DefaultCellStyle.Font).Height + 4) : Next
    End Sub

    ''' <summary>
    ''' The preview dialog is a Form, so DirectCast reaches its WindowState. ShowDialog then renders
    ''' every page by raising PrintPage until HasMorePages is False.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        DirectCast(PrintPreviewDialog1, Form).WindowState = FormWindowState.Maximized
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'REM ***YAZDIRMA***
        PrintDialog1.Document = PrintDocument1
        ' With Document assigned, the dialog edits PrintDocument1's printer settings. Cancel exits
        ' here, before any document setting changes and before anything is printed.
        If PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Portrait is forced on every print so the millimetre layout ÇİZİM draws, with columns out
        ' to 170 mm, lands on an upright page.
        PrintDocument1.DefaultPageSettings.Landscape = False
        ' Copies the chosen printer's name onto the document, so Print sends the job to the
        ' printer picked in the dialog.
        PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
        ' A preview under Mono leaves its preview controller on the document, which would print nowhere.
        If PrintDocument1.PrintController.IsPreview Then PrintDocument1.PrintController = New Printing.StandardPrintController
        ' Print raises PrintDocument1_PrintPage once per page, and that handler decides through
        ' HasMorePages when the job ends.
        PrintDocument1.Print()
    End Sub

    '[ÖZELLİKLER]-----------------------------------------------------
    Function ÇİZİM(ByVal CIZ As Graphics, Optional R1 As Integer = 0, _
             Optional SATIRSAYISI As Integer = 40)
        ' Draws one page and returns the index of the last row drawn, as a late-bound Object since
        ' no return type is declared. SATIRSAYISI must be positive, because zero makes the
        ' quotient non-finite and its conversion to the Integer page number fails. The page number
        ' is Ceiling(R1 / SATIRSAYISI) + 1: R1 = -1 gives Ceiling(-0.025) + 1 = 1, R1 = 39 gives
        ' 2, and R1 = 359 gives 10.
        Dim SAYFANO As Integer = Math.Ceiling(R1 / SATIRSAYISI) + 1
        ' Total pages comes from the row count: 361 / 40 = 9.025, rounded up to 10, so the last
        ' page holds only row 360.
        Dim SAYFA_SAYISI As Double = Math.Ceiling(DataGridView1.Rows.Count / SATIRSAYISI)

        ' DY is the running vertical position in millimetres, starting at 20 for the title line.
        ' SY is the 6 mm height of every table row.
        Dim DY As Integer = 20 : Dim SY As Integer = 6
        ' Column edges are in millimetres: four cells, each 30 mm wide, spanning x = 50 to 170.
        ' The items are Objects, so the arithmetic on them below is late-bound.
        Dim CC As ArrayList = New ArrayList({50, 80, 110, 140, 170})
        ' Width 0.5 is in page units, so once PageUnit is millimetres the cell borders are half a
        ' millimetre thick.
        Dim KALEM As New Pen(Brushes.Black, 0.5)

        ' Every coordinate after this point is in millimetres. Text keeps its point size, because
        ' the Font constructor used in TEXT_ROTATED_STR measures in points.
        CIZ.PageUnit = GraphicsUnit.Millimeter
        ' The title is centred on x = 105 mm at DY = 20. The page label on the same line ends at x
        ' = 190 mm.
        TEXT_ROTATED_STR(CIZ, "TRİGONOMETRİ CETVELİ", 0, 105, DY, "ORTA", _
                        "ARIAL", 20, Brushes.Red, FontStyle.Bold Or FontStyle.Italic)
        ' SAYFA_SAYISI is a Double, but a whole value prints without decimals, giving for example
        ' SAYFA 1/10.
        TEXT_ROTATED_STR(CIZ, "SAYFA " & SAYFANO & "/" & SAYFA_SAYISI, 0, 190, DY, "SAĞ", _
                        "ARIAL", 16, Brushes.Black, FontStyle.Bold Or FontStyle.Italic)

        '***TABLO BAŞLIĞI***
        DY += 5
        ' The header row sits at DY = 25. Each heading is right-aligned against its cell's right
        ' edge CC(C) and vertically centred on DY + SY / 2 = 28. C - 1 maps the loop to grid
        ' columns 0 through 3.
        For C = 1 To CC.Count - 1
            TEXT_ROTATED_STR(CIZ, DataGridView1.Columns(C - 1).HeaderCell.Value, 0, _
                             CC(C), DY + SY / 2, "SAĞ", _
                          "ARIAL", 14, Brushes.Black, FontStyle.Bold)
            ' Each border starts at the cell's left edge CC(C - 1) and is 30 mm wide and SY high.
            CIZ.DrawRectangle(KALEM, _
                       CC(C - 1), DY, CC(C) - CC(C - 1), SY)
        Next C

        '***TABLO SATIRLARI***
        For R = R1 + 1 To Math.Min(R1 + SATIRSAYISI, DataGridView1.Rows.Count - 1)
            ' Rows R1 + 1 up to the smaller of R1 + SATIRSAYISI and the last index are drawn, so
            ' R1 = 359 draws only row 360. Each row first moves down 6 mm, so the first data row
            ' sits at 31 mm and a full page's last cell ends at 271 mm.
            DY += SY
            For C = 1 To CC.Count - 1
                ' The cell value, either a rounded Double or the TANIMSIZ text, is converted to
                ' String and right-aligned in its cell like the header.
                TEXT_ROTATED_STR(CIZ, DataGridView1(C - 1, R).Value, 0, _
                                   CC(C), DY + SY / 2, "SAĞ", _
                                "ARIAL", 14, Brushes.Black, FontStyle.Regular)
                CIZ.DrawRectangle(KALEM, _
                      CC(C - 1), DY, CC(C) - CC(C - 1), SY)
            Next C

        Next R

        KALEM.Dispose()
        ' Returns the last index even when no row was drawn. If R1 is already at or past the last
        ' index, the loops are skipped and the last index comes back, which the print handler
        ' reads as the final page.
        Return Math.Min(R1 + SATIRSAYISI, DataGridView1.Rows.Count - 1)
    End Function
    '[/ÖZELLİKLER]-----------------------------------------------------

    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim CIZ As Graphics = e.Graphics
        ' Static keeps R1 between PrintPage calls and between print jobs, and -1 makes the first
        ' page begin at row 0.
        Static R1 As Integer = -1
        ' Each call draws the page after R1 and advances R1 to that page's last row. For example,
        ' -1 gives rows 0 to 39 and returns 39, then 40 to 79 returns 79, and finally 359 draws
        ' row 360 alone.
        R1 = ÇİZİM(e.Graphics, R1, 40)

        ' Reaching the last index ends the job, and R1 goes back to -1 so the next preview or
        ' print starts again at page 1. The ElseIf below is the exact complement, so every call
        ' sets HasMorePages.
        If R1 >= DataGridView1.Rows.Count - 1 Then
            e.HasMorePages = False
            R1 = -1
            Exit Sub
        ElseIf R1 < DataGridView1.Rows.Count - 1 Then
            e.HasMorePages = True
        End If
    End Sub

    ''' <summary>
    ''' R1 is the index before the first row drawn; the default -1 starts the preview at row 0.
    ''' </summary>
    Sub ÖNİZLEME(Optional R1 As Integer = -1, Optional SATIRSAYISI As Integer = 40)
        ' DocumentName is the job's name, for example in the print queue, and the page is forced
        ' to portrait here as well.
        PrintDocument1.DocumentName = "ÇIKTI ALMA UYGULAMASI"
        PrintDocument1.DefaultPageSettings.Landscape = False
        ' The bitmap takes PaperSize's Width and Height, which are in hundredths of an inch, as
        ' pixels, so a paper of 827 by 1169 hundredths gives 827 by 1169 pixels. ÇİZİM's
        ' millimetres are converted through the bitmap's resolution, so the drawing's scale does
        ' not follow the paper's.
        Dim RESIM As New Bitmap(
                PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Width,
                PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Height)

        ' The Graphics is disposed right after drawing. ÇİZİM's returned row index is not used for
        ' a single preview page.
        Dim CIZ As Graphics = Graphics.FromImage(RESIM)
        ÇİZİM(CIZ, R1, SATIRSAYISI)
        CIZ.Dispose()

        ' The box takes the bitmap's size, and Normal mode shows the image unscaled from its
        ' top-left corner.
        PictureBox1.Size = New Size(
            PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Width,
            PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Height)

        PictureBox1.SizeMode = PictureBoxSizeMode.Normal
        ' The old image is held until the new one is assigned and is then disposed. This way
        ' repeated previews do not keep bitmaps alive, and the box never points at a disposed
        ' image.
        Dim ESKI_RESIM As Image = PictureBox1.Image
        PictureBox1.Image = RESIM
        If ESKI_RESIM IsNot Nothing Then ESKI_RESIM.Dispose()
    End Sub

    ''' <summary>
    ''' Draws METIN anchored at (X1, Y1) and rotated by ACI degrees. FORMAT picks the horizontal
    ''' anchor: ORTA centres the text on X1, SAĞ ends it at X1, and SOL starts it there. In all
    ''' three cases the text is vertically centred on Y1, and any other FORMAT value draws nothing.
    ''' </summary>
    Sub TEXT_ROTATED_STR(ByVal CIZ As Graphics, Optional METIN As String = "VBNET", _
                        Optional ACI As Double = 0, _
                        Optional X1 As Integer = 0, Optional Y1 As Integer = 0, _
                        Optional FORMAT As String = "ORTA", _
                        Optional FONTADI As String = "ARIAL", Optional FONTSIZE As Single = 12, _
                        Optional RENK As Brush = Nothing, _
                        Optional FONT_STYLE As FontStyle = FontStyle.Regular
                        )
        ' Optional parameters need constant defaults, which a Brush cannot have, so Nothing is
        ' mapped to black here.
        If RENK Is Nothing Then RENK = Brushes.Black
        Dim YAZI_ORTA As New StringFormat
        YAZI_ORTA.LineAlignment = StringAlignment.Center
        YAZI_ORTA.Alignment = StringAlignment.Center
        Dim YAZI_SAG As New StringFormat
        YAZI_SAG.LineAlignment = StringAlignment.Center
        YAZI_SAG.Alignment = StringAlignment.Far
        Dim YAZI_SOL As New StringFormat
        YAZI_SOL.LineAlignment = StringAlignment.Center
        YAZI_SOL.Alignment = StringAlignment.Near
        ' The size is in points, and all four GDI objects made in this call are disposed at its
        ' end.
        Dim YAZI_FONT As New Font(FONTADI, FONTSIZE, FONT_STYLE)

        ' The caller's graphics state is saved, and the transform is reset so earlier transforms
        ' cannot shift the text. PageUnit is not part of the transform, so millimetre coordinates
        ' still apply. Translating and then rotating makes (0, 0) the anchor and turns the text
        ' about it.
        Dim GR = CIZ.Save
        CIZ.ResetTransform()
        CIZ.TranslateTransform(X1, Y1)
        CIZ.RotateTransform(ACI)

        If FORMAT = "ORTA" Then CIZ.DrawString(METIN, YAZI_FONT, RENK, 0, 0, YAZI_ORTA)
        If FORMAT = "SAĞ" Then CIZ.DrawString(METIN, YAZI_FONT, RENK, 0, 0, YAZI_SAG)
        If FORMAT = "SOL" Then CIZ.DrawString(METIN, YAZI_FONT, RENK, 0, 0, YAZI_SOL)
        ' Restore brings back the caller's transform, so later drawing on the same Graphics is
        ' unaffected.
        CIZ.Restore(GR)
        YAZI_FONT.Dispose() : YAZI_ORTA.Dispose() : YAZI_SAG.Dispose() : YAZI_SOL.Dispose()
    End Sub

    ''' <summary>
    ''' For example, selecting row 100 gives R = 99. The preview then shows rows 100 to 139 labelled
    ''' SAYFA 4/10, since Ceiling(99 / 40) + 1 = 4.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        On Error Resume Next
        Dim R As Integer = -1
        ' Subtracting one makes the selected row the first one drawn. If there is no current row
        ' the error is skipped and R stays -1, so the preview starts at row 0.
        R = DataGridView1.CurrentRow.Index - 1
        ÖNİZLEME(R, 40)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Builds a fixed RTF listing of a class named OPT22_TRIG and shows it in the
        ' KOD_GÖSTER_RTF form. The text is literal, so it changes only when these lines are
        ' edited.
        Dim SN As New System.Text.StringBuilder

        ' The header opens the single RTF group that the final brace closes. It also sets the code
        ' page and a font table whose \f indexes the later lines switch between. Doubled quotes in
        ' these literals are VB escapes that put one quote into the RTF.
        SN.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' The colour table's entries are referenced by index through \cf in the lines below, which
        ' is how keywords, type names, strings and comments get separate colours.
        SN.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        SN.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 OPT22_TRIG\cf3\par")
        SN.AppendLine("\par")
        SN.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  OPT22_TRIG_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        SN.AppendLine("  \cf1 Me\cf3 .AutoScroll = \cf1 True\cf3\par")
        SN.AppendLine("  \cf1 Me\cf3 .AutoScrollMargin = \cf1 New\cf3  \cf4 Size\cf3 (20, 20)\par")
        SN.AppendLine("  DGV1_SETUP()\par")
        SN.AppendLine("  \f1\'d6\f0 N\f2\u304?\f0 ZLEME(0, 40)\par")
        SN.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SN.AppendLine("\par")
        SN.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DGV1_SETUP()\par")
        SN.AppendLine("  \cf1 Dim\cf3  DGV \cf1 As\cf3  \cf4 DataGridView\cf3  = DataGridView1\par")
        SN.AppendLine("  DGV.Columns.Clear()\par")
        SN.AppendLine("  DGV.Columns.Add(\cf5 ""DERECE""\cf3 , \cf5 ""DERECE""\cf3 )\par")
        SN.AppendLine("  DGV.Columns.Add(\cf5 ""S\f2\u304?\f0 N\f1\'dc\f0 S""\cf3 , \cf5 ""S\f2\u304?\f0 N\f1\'dc\f0 S""\cf3 )\par")
        SN.AppendLine("  DGV.Columns.Add(\cf5 ""COS\f2\u304?\f0 N\f1\'dc\f0 S""\cf3 , \cf5 ""COS\f2\u304?\f0 N\f1\'dc\f0 S""\cf3 )\par")
        SN.AppendLine("  DGV.Columns.Add(\cf5 ""TANGANT""\cf3 , \cf5 ""TANGANT""\cf3 )\par")
        SN.AppendLine("\par")
        SN.AppendLine("  DGV.Rows.Clear()\par")
        SN.AppendLine("  \cf1 For\cf3  DERECE = 0 \cf1 To\cf3  360\par")
        SN.AppendLine("   DGV.Rows.Add(DERECE,\par")
        SN.AppendLine("   \cf4 Math\cf3 .Round(\cf4 Math\cf3 .Sin(DERECE * \cf4 Math\cf3 .PI / 180), 6), _\par")
        SN.AppendLine("   \cf4 Math\cf3 .Round(\cf4 Math\cf3 .Cos(DERECE * \cf4 Math\cf3 .PI / 180), 6), _\par")
        SN.AppendLine("   \cf4 Math\cf3 .Round(\cf4 Math\cf3 .Tan(DERECE * \cf4 Math\cf3 .PI / 180), 6) _\par")
        SN.AppendLine("   )\par")
        SN.AppendLine("   \cf1 If\cf3  DERECE = 90 \cf1 Or\cf3  DERECE = 270 \cf1 Then\cf3  DataGridView1(3, DGV.Rows.Count - 1).Value = \cf5 ""TANIMSIZ""\cf3\par")
        SN.AppendLine("  \cf1 Next\cf3  DERECE\par")
        SN.AppendLine("\par")
        SN.AppendLine("  \cf6 'DGV.Width = Me.Width - DGV.Location.X - 50\cf3\par")
        SN.AppendLine("  DGV.Height = \cf1 Me\cf3 .Height - DGV.Location.Y - 50\par")
        SN.AppendLine("  DGV.AutoResizeRows() : DGV.AutoResizeColumns()\par")
        SN.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DGV.Rows : R.Height = \cf4 Math\cf3 .Max(R.Height, \cf4 TextRenderer\cf3 .MeasureText(\cf5 ""Ag""\cf3 , DGV.DefaultCellStyle.Font).Height + 4) : \cf1 Next\cf3\par")
        SN.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SN.AppendLine("\par")
        SN.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        SN.AppendLine("  \cf1 DirectCast\cf3 (PrintPreviewDialog1, \cf4 Form\cf3 ).WindowState = \cf4 FormWindowState\cf3 .Maximized\par")
        SN.AppendLine("  PrintPreviewDialog1.Document = PrintDocument1\par")
        SN.AppendLine("  PrintPreviewDialog1.ShowDialog()\par")
        SN.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SN.AppendLine("\par")
        SN.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        SN.AppendLine("  \cf6 REM ***YAZDIRMA***\cf3\par")
        SN.AppendLine("  \cf1 If\cf3  PrintDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SN.AppendLine("  PrintDocument1.DefaultPageSettings.Landscape = \cf1 False\cf3\par")
        SN.AppendLine("  PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName\par")
        SN.AppendLine("  PrintDocument1.Print()\par")
        SN.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SN.AppendLine("\par")
        SN.AppendLine("\par")
        SN.AppendLine(" \cf1 Function\cf3  \f1\'c7\f2\u304?\f0 Z\f2\u304?\f0 M(CIZ \cf1 As\cf3  \cf4 Graphics\cf3 , \cf1 Optional\cf3  R1 \cf1 As\cf3  \cf1 Integer\cf3  = 0, _\par")
        SN.AppendLine("           \cf1 Optional\cf3  SATIRSAYISI \cf1 As\cf3  \cf1 Integer\cf3  = 40)\par")
        SN.AppendLine("  \cf1 Dim\cf3  SAYFANO \cf1 As\cf3  \cf1 Integer\cf3  = \cf4 Math\cf3 .Ceiling(R1 / SATIRSAYISI) + 1\par")
        SN.AppendLine("  \cf1 Dim\cf3  SAYFA_SAYISI \cf1 As\cf3  \cf1 Double\cf3  = \cf4 Math\cf3 .Ceiling(DataGridView1.Rows.Count / SATIRSAYISI)\par")
        SN.AppendLine("\par")
        SN.AppendLine("  \cf1 Dim\cf3  DY \cf1 As\cf3  \cf1 Integer\cf3  = 20 : \cf1 Dim\cf3  SY \cf1 As\cf3  \cf1 Integer\cf3  = 6\par")
        SN.AppendLine("  \cf1 Dim\cf3  CC \cf1 As\cf3  \cf4 ArrayList\cf3  = \cf1 New\cf3  \cf4 ArrayList\cf3 (\{50, 80, 110, 140, 170\})\par")
        SN.AppendLine("\par")
        SN.AppendLine("  CIZ.PageUnit = \cf4 GraphicsUnit\cf3 .Millimeter\par")
        SN.AppendLine("  TEXT_ROTATED_STR(CIZ, \cf5 ""TR\f2\u304?\f0 GONOMETR\f2\u304?\f0  CETVEL\f2\u304?\f0 ""\cf3 , 0, 105, DY, \cf5 ""ORTA""\cf3 , _\par")
        SN.AppendLine("                \cf5 ""ARIAL""\cf3 , 20, \cf4 Brushes\cf3 .Red, \cf4 FontStyle\cf3 .Bold \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic)\par")
        SN.AppendLine("  TEXT_ROTATED_STR(CIZ, \cf5 ""SAYFA ""\cf3  & SAYFANO & \cf5 ""/""\cf3  & SAYFA_SAYISI, 0, 190, DY, \cf5 ""SA\f2\u286?\f0 ""\cf3 , _\par")
        SN.AppendLine("                \cf5 ""ARIAL""\cf3 , 16, \cf4 Brushes\cf3 .Black, \cf4 FontStyle\cf3 .Bold \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic)\par")
        SN.AppendLine("\par")
        SN.AppendLine("  \cf6 REM ***TABLO BA\f2\'aa\f0 LI\f2\u286?\f0 I***\cf3\par")
        SN.AppendLine("  DY += 5\par")
        SN.AppendLine("\par")
        SN.AppendLine("  \cf1 For\cf3  C = 1 \cf1 To\cf3  CC.Count - 1\par")
        SN.AppendLine("   TEXT_ROTATED_STR(CIZ, DataGridView1.Columns(C - 1).HeaderCell.Value, 0, _\par")
        SN.AppendLine("                     CC(C), DY + SY / 2, \cf5 ""SA\f2\u286?\f0 ""\cf3 , _\par")
        SN.AppendLine("                  \cf5 ""ARIAL""\cf3 , 14, \cf4 Brushes\cf3 .Black, \cf4 FontStyle\cf3 .Bold)\par")
        SN.AppendLine("   CIZ.DrawRectangle(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Brushes\cf3 .Black, 0.5), _\par")
        SN.AppendLine("              CC(C - 1), DY, CC(C) - CC(C - 1), SY)\par")
        SN.AppendLine("  \cf1 Next\cf3  C\par")
        SN.AppendLine("\par")
        SN.AppendLine("  \cf6 REM ***TABLO SATIRLARI***\cf3\par")
        SN.AppendLine("  \cf1 For\cf3  R = R1 + 1 \cf1 To\cf3  \cf4 Math\cf3 .Min(R1 + SATIRSAYISI, DataGridView1.Rows.Count - 1)\par")
        SN.AppendLine("   DY += SY\par")
        SN.AppendLine("   \cf1 For\cf3  C = 1 \cf1 To\cf3  CC.Count - 1\par")
        SN.AppendLine("    TEXT_ROTATED_STR(CIZ, DataGridView1(C - 1, R).Value, 0, _\par")
        SN.AppendLine("                       CC(C), DY + SY / 2, \cf5 ""SA\f2\u286?\f0 ""\cf3 , _\par")
        SN.AppendLine("                    \cf5 ""ARIAL""\cf3 , 14, \cf4 Brushes\cf3 .Black, \cf4 FontStyle\cf3 .Regular)\par")
        SN.AppendLine("    CIZ.DrawRectangle(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Brushes\cf3 .Black, 0.5), _\par")
        SN.AppendLine("          CC(C - 1), DY, CC(C) - CC(C - 1), SY)\par")
        SN.AppendLine("   \cf1 Next\cf3  C\par")
        SN.AppendLine("\par")
        SN.AppendLine("  \cf1 Next\cf3  R\par")
        SN.AppendLine("\par")
        SN.AppendLine("  \cf1 Return\cf3  \cf4 Math\cf3 .Min(R1 + SATIRSAYISI, DataGridView1.Rows.Count - 1)\par")
        SN.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        SN.AppendLine("\par")
        SN.AppendLine("\par")
        SN.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  PrintDocument1_PrintPage(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  Printing.\cf4 PrintPageEventArgs\cf3 ) \cf1 Handles\cf3  PrintDocument1.PrintPage\par")
        SN.AppendLine("  \cf1 Dim\cf3  CIZ \cf1 As\cf3  \cf4 Graphics\cf3  = e.Graphics\par")
        SN.AppendLine("  \cf1 Static\cf3  R1 \cf1 As\cf3  \cf1 Integer\cf3  = -1\par")
        SN.AppendLine("  R1 = \f1\'c7\f2\u304?\f0 Z\f2\u304?\f0 M(e.Graphics, R1, 40)\par")
        SN.AppendLine("\par")
        SN.AppendLine("  \cf1 If\cf3  R1 >= DataGridView1.Rows.Count - 1 \cf1 Then\cf3\par")
        SN.AppendLine("   e.HasMorePages = \cf1 False\cf3\par")
        SN.AppendLine("   R1 = -1\par")
        SN.AppendLine("   \cf1 Exit Sub\cf3\par")
        SN.AppendLine("  \cf1 ElseIf\cf3  R1 < DataGridView1.Rows.Count - 1 \cf1 Then\cf3\par")
        SN.AppendLine("   e.HasMorePages = \cf1 True\cf3\par")
        SN.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SN.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SN.AppendLine("\par")
        SN.AppendLine(" \cf1 Sub\cf3  \f1\'d6\f0 N\f2\u304?\f0 ZLEME(\cf1 Optional\cf3  R1 \cf1 As\cf3  \cf1 Integer\cf3  = 0, \cf1 Optional\cf3  SATIRSAYISI \cf1 As\cf3  \cf1 Integer\cf3  = 40)\par")
        SN.AppendLine("  PrintDocument1.DocumentName = \cf5 ""\f1\'c7\f0 IKTI ALMA UYGULAMASI""\cf3\par")
        SN.AppendLine("  PrintDocument1.DefaultPageSettings.Landscape = \cf1 False\cf3\par")
        SN.AppendLine("  \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (\par")
        SN.AppendLine("   PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Width,\par")
        SN.AppendLine("   PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Height)\par")
        SN.AppendLine("\par")
        SN.AppendLine("  \cf1 Dim\cf3  CIZ \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM)\par")
        SN.AppendLine("  \f1\'c7\f2\u304?\f0 Z\f2\u304?\f0 M(CIZ, R1, SATIRSAYISI)\par")
        SN.AppendLine("\par")
        SN.AppendLine("  \cf6 REM *** GEREK\f2\u304?\f0 RSE RESM\f2\u304?\f0  D\f1\'d6\f0 ND\f1\'dc\f0 RME (AYNALAMA) ***\cf3\par")
        SN.AppendLine("  \cf6 'RESIM.RotateFlip(RotateFlipType.Rotate180FlipX)\cf3\par")
        SN.AppendLine("\par")
        SN.AppendLine("  PictureBox1.Size = \cf1 New\cf3  \cf4 Size\cf3 (\par")
        SN.AppendLine("   PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Width,\par")
        SN.AppendLine("   PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.Height)\par")
        SN.AppendLine("\par")
        SN.AppendLine("  PictureBox1.SizeMode = \cf4 PictureBoxSizeMode\cf3 .Normal\par")
        SN.AppendLine("  PictureBox1.Image = RESIM\par")
        SN.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SN.AppendLine("\par")
        SN.AppendLine(" \cf1 Sub\cf3  TEXT_ROTATED_STR(CIZ \cf1 As\cf3  \cf4 Graphics\cf3 , \cf1 Optional\cf3  METIN \cf1 As\cf3  \cf1 String\cf3  = \cf5 ""VBNET""\cf3 , _\par")
        SN.AppendLine("\cf1 Optional\cf3  ACI \cf1 As\cf3  \cf1 Double\cf3  = 0, _\par")
        SN.AppendLine("\cf1 Optional\cf3  X1 \cf1 As\cf3  \cf1 Integer\cf3  = 0, \cf1 Optional\cf3  Y1 \cf1 As\cf3  \cf1 Integer\cf3  = 0, _\par")
        SN.AppendLine("\cf1 Optional\cf3  FORMAT \cf1 As\cf3  \cf1 String\cf3  = \cf5 ""ORTA""\cf3 , _\par")
        SN.AppendLine("\cf1 Optional\cf3  FONTADI \cf1 As\cf3  \cf1 String\cf3  = \cf5 ""ARIAL""\cf3 , _\par")
        SN.AppendLine("\cf1 Optional\cf3  FONTSIZE \cf1 As\cf3  \cf1 Single\cf3  = 12, _\par")
        SN.AppendLine("\cf1 Optional\cf3  RENK \cf1 As\cf3  \cf4 Brush\cf3  = \cf1 Nothing\cf3 , _\par")
        SN.AppendLine("\cf1 Optional\cf3  FONT_STYLE \cf1 As\cf3  \cf4 FontStyle\cf3  = \cf4 FontStyle\cf3 .Regular\par")
        SN.AppendLine(")\par")
        SN.AppendLine("  \cf6 REM *** BY AHMET KAYA (27/03/2022)***\cf3\par")
        SN.AppendLine("  \cf1 If\cf3  RENK \cf1 Is\cf3  \cf1 Nothing\cf3  \cf1 Then\cf3  RENK = \cf4 Brushes\cf3 .Black\par")
        SN.AppendLine("  \cf1 Dim\cf3  YAZI_ORTA \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        SN.AppendLine("  YAZI_ORTA.LineAlignment = \cf4 StringAlignment\cf3 .Center\par")
        SN.AppendLine("  YAZI_ORTA.Alignment = \cf4 StringAlignment\cf3 .Center\par")
        SN.AppendLine("  \cf1 Dim\cf3  YAZI_SAG \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        SN.AppendLine("  YAZI_SAG.LineAlignment = \cf4 StringAlignment\cf3 .Center\par")
        SN.AppendLine("  YAZI_SAG.Alignment = \cf4 StringAlignment\cf3 .Far\par")
        SN.AppendLine("  \cf1 Dim\cf3  YAZI_SOL \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        SN.AppendLine("  YAZI_SOL.LineAlignment = \cf4 StringAlignment\cf3 .Center\par")
        SN.AppendLine("  YAZI_SOL.Alignment = \cf4 StringAlignment\cf3 .Near\par")
        SN.AppendLine("\par")
        SN.AppendLine("  \cf1 Dim\cf3  GR = CIZ.Save\par")
        SN.AppendLine("  CIZ.ResetTransform()\par")
        SN.AppendLine("  CIZ.TranslateTransform(X1, Y1)\par")
        SN.AppendLine("  CIZ.RotateTransform(ACI)\par")
        SN.AppendLine("\par")
        SN.AppendLine("  \cf1 If\cf3  FORMAT = \cf5 ""ORTA""\cf3  \cf1 Then\cf3  CIZ.DrawString(METIN, \cf1 New\cf3  \cf4 Font\cf3 (FONTADI, FONTSIZE, FONT_STYLE), RENK, 0, 0, YAZI_ORTA)\par")
        SN.AppendLine("  \cf1 If\cf3  FORMAT = \cf5 ""SA\f2\u286?\f0 ""\cf3  \cf1 Then\cf3  CIZ.DrawString(METIN, \cf1 New\cf3  \cf4 Font\cf3 (FONTADI, FONTSIZE, FONT_STYLE), RENK, 0, 0, YAZI_SAG)\par")
        SN.AppendLine("  \cf1 If\cf3  FORMAT = \cf5 ""SOL""\cf3  \cf1 Then\cf3  CIZ.DrawString(METIN, \cf1 New\cf3  \cf4 Font\cf3 (FONTADI, FONTSIZE, FONT_STYLE), RENK, 0, 0, YAZI_SOL)\par")
        SN.AppendLine("  CIZ.Restore(GR)\par")
        SN.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SN.AppendLine("\par")
        SN.AppendLine(" \par")
        SN.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button4_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button4.Click\par")
        SN.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        SN.AppendLine("  \cf1 Dim\cf3  R \cf1 As\cf3  \cf1 New\cf3  \cf1 Integer\cf3\par")
        SN.AppendLine("  R = DataGridView1.CurrentRow.Index - 1\par")
        SN.AppendLine("  \f1\'d6\f0 N\f2\u304?\f0 ZLEME(R, 40)\par")
        SN.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SN.AppendLine("\par")
        SN.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' \pard resets paragraph formatting before the closing brace ends the document group.
        SN.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        SN.AppendLine("}")
        SN.AppendLine("")

        ' Assigning Rtf parses the whole string, so markup the RichTextBox cannot read raises an
        ' exception here, before the other form is shown.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = SN.ToString
        ' ZoomFactor 1.8 enlarges the displayed listing, and FileName supplies the save dialog's
        ' default name.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.8F
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' The other form is reached through its VB default instance and shown non-modally, so this
        ' form stays usable.
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
