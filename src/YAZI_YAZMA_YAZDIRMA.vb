' Draws a test figure and sends it to three outputs: a bitmap shown in PictureBox1 at load, a
' print preview, and a printer. The figure is a framed 800 by 400 area with centre axes, sample
' texts in three alignments and two slants, and numeric axis labels. ÇİZİM is the one routine that
' paints the figure onto whatever Graphics it is given. TEXT_ROTATED_STR places each string by
' saving that Graphics, resetting its transform and building its own, then restoring it. Both
' assume an origin at (400, 200) with y pointing up. A fourth button builds a colour-highlighted
' RTF listing of Visual Basic code and hands it to the KOD_GÖSTER_RTF form for display.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Text

Public Class YAZI_YAZMA_YAZDIRMA

    ''' <summary>
    ''' The bitmap is built as the form loads, so the figure is already visible before any button is
    ''' pressed.
    ''' </summary>
    Private Sub YAZI_YAZMA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ÖNİZLEME()
    End Sub

    ''' <summary>
    ''' Paints the whole figure onto the Graphics it receives, so the on-screen bitmap and the
    ''' printed page come from the same steps.
    ''' </summary>
    Private Sub ÇİZİM(CIZ As Graphics)
        CIZ.Clear(Color.White)
        ' Moving the origin to the centre of the 800 by 400 area and then flipping y gives
        ' math-style coordinates. For example, the point (0, 100) ends up 100 units above the
        ' centre, at pixel row 100 of the bitmap.
        CIZ.TranslateTransform(400, 200)
        CIZ.ScaleTransform(1, -1)
        Using P1 As New Pen(Brushes.Green, 4), P2 As New Pen(Brushes.Blue, 5), P3 As New Pen(Brushes.Red, 5)
            ' In the flipped system the rectangle from (-400, -200), 800 wide and 400 high, frames
            ' the entire area.
            CIZ.DrawRectangle(P1, -400, -200, 800, 400)
            ' The blue vertical axis and the red horizontal axis cross at the shifted origin.
            CIZ.DrawLine(P2, 0, -200, 0, 200)
            CIZ.DrawLine(P3, -400, 0, 400, 0)
        End Using

        ' These three samples share x = 0, so their Near, Center and Far alignments can be
        ' compared directly against the blue vertical axis.
        TEXT_ROTATED_STR(CIZ, "(0,100)Sola yaslı yazma", 0, 0, 100, "SOL", "ARIAL", 10,
                   Brushes.Black, FontStyle.Bold Or FontStyle.Italic)
        TEXT_ROTATED_STR(CIZ, "Ortalı Yazma(0,20)", 0, 0, 20, "ORTA", "ARIAL", 10,
                   Brushes.Black, FontStyle.Bold Or FontStyle.Italic)

        TEXT_ROTATED_STR(CIZ, "Sağa yaslı yazma(0,-100)", 0, 0, -100, "SAĞ", "ARIAL", 10,
                   Brushes.Black, FontStyle.Bold Or FontStyle.Italic)

        ' The anchor is (400 + 395, 200 - 195) = pixel (795, 5), near the top-right corner. With
        ' Far alignment the text ends there, and the -45 degree turn makes it rise towards that
        ' corner.
        TEXT_ROTATED_STR(CIZ, "-45 derece (395, 195)", -45, 395, 195, "SAĞ", "ARIAL", 9,
                     Brushes.Blue, FontStyle.Bold Or FontStyle.Italic)

        ' The anchor is (795, 395), near the bottom-right corner. The +45 degree turn makes the
        ' text run down into that corner, ending at it.
        TEXT_ROTATED_STR(CIZ, "45 derece (395, -195)", 45, 395, -195, "SAĞ", "ARIAL", 9,
                     Brushes.Blue, FontStyle.Bold Or FontStyle.Italic)

        ' Labels the vertical scale at the left edge: X1 = -400 gives pixel x = 0, and Near
        ' alignment starts each number there. The Integer y is passed where a String is expected
        ' and is converted implicitly.
        For y = -150 To 150 Step 50
            TEXT_ROTATED_STR(CIZ, y, 0, -400, y, "SOL", "ARIAL", 10, Brushes.Black, FontStyle.Regular)
        Next

        ' Turned -90 degrees, each number reads bottom to top. Far alignment ends it at the
        ' horizontal axis, so each label hangs just below the axis at its own x.
        For X = -350 To 350 Step 50
            TEXT_ROTATED_STR(CIZ, X, -90, X, 0, "SAĞ", "ARIAL", 10, Brushes.Black, FontStyle.Regular)
        Next

    End Sub

    ''' <summary>
    ''' Renders the figure into an 800 by 400 bitmap and shows it unscaled in PictureBox1.
    ''' </summary>
    Sub ÖNİZLEME()
        Dim RESIM As New Bitmap(800, 400)
        ' Font sizes are in points, so the resolution decides their pixel size. A 10 point font at
        ' 160 dpi is about 10 × 160 / 72 ≈ 22 pixels high. Pen widths stay in pixels.
        RESIM.SetResolution(160, 160)
        Dim CIZ As Graphics = Graphics.FromImage(RESIM)
        ÇİZİM(CIZ)
        ' Only the Graphics is disposed. The bitmap must stay alive because PictureBox1 keeps
        ' displaying it.
        CIZ.Dispose()

        ' Matching the box to the bitmap in Normal mode shows every pixel one to one, without
        ' stretching.
        PictureBox1.Size = RESIM.Size
        PictureBox1.SizeMode = PictureBoxSizeMode.Normal
        PictureBox1.Image = RESIM
    End Sub

    ''' <summary>
    ''' Draws one string anchored at (X1, Y1) in the centre-origin, y-up system, turned by ACI
    ''' degrees. FORMAT decides whether the anchor is the text's middle, end or start. The number
    ''' 400/200 mapping is hard-coded, so it only lines up with callers that use the same origin.
    ''' </summary>
    Sub TEXT_ROTATED_STR(CIZ As Graphics, Optional METIN As String = "VBNET", Optional ACI As Double = 0, Optional X1 As Integer = 0, Optional Y1 As Integer = 0, Optional FORMAT As String = "ORTA", Optional FONTADI As String = "ARIAL", Optional FONTSIZE As Single = 12, Optional RENK As Brush = Nothing,
                   Optional FONT_STYLE As FontStyle = FontStyle.Regular
    )
        ' A missing brush falls back to black, so the optional RENK can be left out.
        If RENK Is Nothing Then RENK = Brushes.Black
        ' All three formats centre the text vertically on the anchor. They differ only
        ' horizontally: Near starts the text at the anchor, Center centres it, and Far ends it
        ' there.
        Dim YAZI_ORTA As New StringFormat
        YAZI_ORTA.LineAlignment = StringAlignment.Center
        YAZI_ORTA.Alignment = StringAlignment.Center
        Dim YAZI_SAG As New StringFormat
        YAZI_SAG.LineAlignment = StringAlignment.Center
        YAZI_SAG.Alignment = StringAlignment.Far
        Dim YAZI_SOL As New StringFormat
        YAZI_SOL.LineAlignment = StringAlignment.Center
        YAZI_SOL.Alignment = StringAlignment.Near

        ' The saved state holds the caller's flipped transform. Restoring it afterwards lets later
        ' drawing in ÇİZİM carry on in y-up coordinates.
        Dim GR = CIZ.Save
        ' The flip is discarded so that the text is not drawn mirrored upside down. The same
        ' mapping is then redone by hand without the flip. For example, X1 = 0 and Y1 = 100 land
        ' at pixel (400, 100).
        CIZ.ResetTransform()
        CIZ.TranslateTransform(400 + X1, 200 - Y1)
        ' Rotation is applied after the translation, so the text turns about its own anchor. In
        ' this y-down space a positive angle turns clockwise on screen.
        CIZ.RotateTransform(ACI)

        Dim FNT As New Font(FONTADI, FONTSIZE, FONT_STYLE)
        ' FORMAT is compared against the three exact words. A value matching none of them draws
        ' nothing and raises no error.
        If FORMAT = "ORTA" Then CIZ.DrawString(METIN, FNT, RENK, 0, 0, YAZI_ORTA)
        If FORMAT = "SAĞ" Then CIZ.DrawString(METIN, FNT, RENK, 0, 0, YAZI_SAG)
        If FORMAT = "SOL" Then CIZ.DrawString(METIN, FNT, RENK, 0, 0, YAZI_SOL)
        CIZ.Restore(GR)
        ' The font and the three formats are created on every call, and they are freed here once
        ' the drawing is finished.
        FNT.Dispose()
        YAZI_ORTA.Dispose()
        YAZI_SAG.Dispose()
        YAZI_SOL.Dispose()

    End Sub

    ''' <summary>
    ''' The figure is printed through the same ÇİZİM. Because HasMorePages is never set, each print
    ''' job produces a single page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ÇİZİM(e.Graphics)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'REM ***BASKI ÖN İZLEME***
        PrintDocument1.DefaultPageSettings.Landscape = False
        ' PrintPreviewDialog derives from Form, so the cast gives access to WindowState and lets
        ' the preview open maximised.
        CType(PrintPreviewDialog1, Form).WindowState = FormWindowState.Maximized
        ' Attaching the document makes the preview raise its PrintPage event, which renders the
        ' figure into the preview pages.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        'REM ***YAZDIRMA***
        PrintDialog1.Document = PrintDocument1
        ' If the user cancels the dialog, the handler leaves without changing settings and without
        ' printing.
        If PrintDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' Portrait orientation is forced after the dialog closes, so it overrides any orientation
        ' the user picked.
        PrintDocument1.DefaultPageSettings.Landscape = False
        ' PrintDialog1.Document is PrintDocument1, so copies and other settings chosen in the
        ' dialog are applied to it directly.
        PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
        ' A preview under Mono leaves its preview controller on the document, which would print nowhere.
        If PrintDocument1.PrintController.IsPreview Then PrintDocument1.PrintController = New Printing.StandardPrintController
        ' Starts the job. This raises PrintPage once and draws onto the chosen printer.
        PrintDocument1.Print()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Collects the RTF text line by line. The lines ending in \par become separate lines when
        ' the listing is shown.
        Dim RTB As New StringBuilder

        ' This is the RTF header and font table. The \f0 to \f3 switches in later lines pick fonts
        ' from this table.
        RTB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' The colour table's entries are numbered from 1 in order. The \cf1 to \cf6 switches below
        ' select them, so that keywords, type names, strings and comments get their own colours.
        RTB.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red0\green128\blue0;\red163\green21\blue21;}")
        ' \highlight2 sets the background colour for the listing, and \fs19 sets its text size in
        ' half-points.
        RTB.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 YAZI_YAZMA\cf3\par")
        RTB.AppendLine("\par")
        RTB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  YAZI_YAZMA_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        ' Characters outside plain ASCII are written as RTF escapes with font switches, so the
        ' listing keeps its special letters whatever the code page.
        RTB.AppendLine("  \f1\'d6\f0 N\f2\u304?\f0 ZLEME()\par")
        RTB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        RTB.AppendLine("\par")
        RTB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  \f1\'c7\f2\u304?\f0 Z\f2\u304?\f0 M(CIZ \cf1 As\cf3  \cf4 Graphics\cf3 )\par")
        RTB.AppendLine("  \cf5 REM ***GEREK\f2\u304?\f0 RSE MM \f1\'d6\f0 L\f1\'c7\'dc\f0  KULLANMAK \f2\u304?\f1\'c7\f2\u304?\f0 N***\cf3\par")
        RTB.AppendLine("  \cf5 'CIZ.PageUnit = System.Drawing.GraphicsUnit.Millimeter\cf3\par")
        RTB.AppendLine("\par")
        RTB.AppendLine("  CIZ.Clear(\cf4 Color\cf3 .White)\par")
        RTB.AppendLine("  \cf5 REM MERKEZ NOKTA 400 SA\f2\u286?\f0 A 200 A\f2\'aa\f0 A\f2\u286?\f0 I KAYDIRILIR\cf3\par")
        RTB.AppendLine("  CIZ.TranslateTransform(400, 200)\par")
        RTB.AppendLine("  CIZ.ScaleTransform(1, -1)\par")
        RTB.AppendLine("  CIZ.DrawRectangle(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Brushes\cf3 .Green, 4), -400, -200, 800, 400)\par")
        RTB.AppendLine("\par")
        RTB.AppendLine("  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Brushes\cf3 .Blue, 5), 0, -200, 0, 200)\par")
        RTB.AppendLine("  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Brushes\cf3 .Red, 5), -400, 0, 400, 0)\par")
        RTB.AppendLine("\par")
        ' The doubled quotes are Visual Basic's way of putting a literal quote mark inside the
        ' string, so the listing shows quoted text.
        RTB.AppendLine("  TEXT_ROTATED_STR(CIZ, \cf6 ""(0,100)Sola yasl\f2\u305?\f0  yazma""\cf3 , 0, 0, 100, \cf6 ""SOL""\cf3 , \cf6 ""ARIAL""\cf3 , 10, _\par")
        RTB.AppendLine("                   \cf4 Brushes\cf3 .Black, \cf4 FontStyle\cf3 .Bold \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic)\par")
        RTB.AppendLine("  TEXT_ROTATED_STR(CIZ, \cf6 ""Ortal\f2\u305?\f0  Yazma(0,20)""\cf3 , 0, 0, 20, \cf6 ""ORTA""\cf3 , \cf6 ""ARIAL""\cf3 , 10, _\par")
        RTB.AppendLine("                   \cf4 Brushes\cf3 .Black, \cf4 FontStyle\cf3 .Bold \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic)\par")
        RTB.AppendLine("\par")
        RTB.AppendLine("  TEXT_ROTATED_STR(CIZ, \cf6 ""Sa\f2\u287?\f0 a yasl\f2\u305?\f0  yazma(0,-100)""\cf3 , 0, 0, -100, \cf6 ""SA\f2\u286?\f0 ""\cf3 , \cf6 ""ARIAL""\cf3 , 10, _\par")
        RTB.AppendLine("                   \cf4 Brushes\cf3 .Black, \cf4 FontStyle\cf3 .Bold \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic)\par")
        RTB.AppendLine("\par")
        RTB.AppendLine("  TEXT_ROTATED_STR(CIZ, \cf6 ""-45 derece (395, 195)""\cf3 , -45, 395, 195, \cf6 ""SA\f2\u286?\f0 ""\cf3 , \cf6 ""ARIAL""\cf3 , 9, _\par")
        RTB.AppendLine("                     \cf4 Brushes\cf3 .Blue, \cf4 FontStyle\cf3 .Bold \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic)\par")
        RTB.AppendLine("\par")
        RTB.AppendLine("  TEXT_ROTATED_STR(CIZ, \cf6 ""45 derece (395, -195)""\cf3 , 45, 395, -195, \cf6 ""SA\f2\u286?\f0 ""\cf3 , \cf6 ""ARIAL""\cf3 , 9, _\par")
        RTB.AppendLine("                     \cf4 Brushes\cf3 .Blue, \cf4 FontStyle\cf3 .Bold \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic)\par")
        RTB.AppendLine("\par")
        RTB.AppendLine("  \cf1 For\cf3  y = -150 \cf1 To\cf3  150 \cf1 Step\cf3  50\par")
        RTB.AppendLine("   TEXT_ROTATED_STR(CIZ, y, 0, -400, y, \cf6 ""SOL""\cf3 , \cf6 ""ARIAL""\cf3 , 10, \cf4 Brushes\cf3 .Black, \cf4 FontStyle\cf3 .Regular)\par")
        RTB.AppendLine("  \cf1 Next\cf3\par")
        RTB.AppendLine("\par")
        RTB.AppendLine("  \cf1 For\cf3  X = -350 \cf1 To\cf3  350 \cf1 Step\cf3  50\par")
        RTB.AppendLine("   TEXT_ROTATED_STR(CIZ, X, -90, X, 0, \cf6 ""SA\f2\u286?\f0 ""\cf3 , \cf6 ""ARIAL""\cf3 , 10, \cf4 Brushes\cf3 .Black, \cf4 FontStyle\cf3 .Regular)\par")
        RTB.AppendLine("  \cf1 Next\cf3\par")
        RTB.AppendLine("\par")
        RTB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        RTB.AppendLine("\par")
        RTB.AppendLine(" \cf1 Sub\cf3  \f1\'d6\f0 N\f2\u304?\f0 ZLEME()\par")
        RTB.AppendLine("  \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (800, 400)\par")
        RTB.AppendLine("  RESIM.SetResolution(160, 160)\par")
        RTB.AppendLine("\par")
        RTB.AppendLine("  \cf1 Dim\cf3  CIZ \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM)\par")
        RTB.AppendLine("  \f1\'c7\f2\u304?\f0 Z\f2\u304?\f0 M(CIZ)\par")
        RTB.AppendLine("\par")
        RTB.AppendLine("  \cf5 REM *** GEREK\f2\u304?\f0 RSE RESM\f2\u304?\f0  D\f1\'d6\f0 ND\f1\'dc\f0 RME (AYNALAMA) ***\cf3\par")
        RTB.AppendLine("  \cf5 'RESIM.RotateFlip(RotateFlipType.Rotate180FlipX)\cf3\par")
        RTB.AppendLine("\par")
        RTB.AppendLine("  PictureBox1.Size = RESIM.Size\par")
        RTB.AppendLine("  PictureBox1.SizeMode = \cf4 PictureBoxSizeMode\cf3 .Normal\par")
        RTB.AppendLine("  PictureBox1.Image = RESIM\par")
        RTB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        RTB.AppendLine("\par")
        RTB.AppendLine(" \cf1 Sub\cf3  TEXT_ROTATED_STR(CIZ \cf1 As\cf3  \cf4 Graphics\cf3 , \cf1 Optional\cf3  METIN \cf1 As\cf3  \cf1 String\cf3  = \cf6 ""VBNET""\cf3 , _\par")
        RTB.AppendLine("\cf1 Optional\cf3  ACI \cf1 As\cf3  \cf1 Double\cf3  = 0, _\par")
        RTB.AppendLine("\cf1 Optional\cf3  X1 \cf1 As\cf3  \cf1 Integer\cf3  = 0, \cf1 Optional\cf3  Y1 \cf1 As\cf3  \cf1 Integer\cf3  = 0, _\par")
        RTB.AppendLine("\cf1 Optional\cf3  FORMAT \cf1 As\cf3  \cf1 String\cf3  = \cf6 ""ORTA""\cf3 , _\par")
        RTB.AppendLine("\cf1 Optional\cf3  FONTADI \cf1 As\cf3  \cf1 String\cf3  = \cf6 ""ARIAL""\cf3 , _\par")
        RTB.AppendLine("\cf1 Optional\cf3  FONTSIZE \cf1 As\cf3  \cf1 Single\cf3  = 12, _\par")
        RTB.AppendLine("\cf1 Optional\cf3  RENK \cf1 As\cf3  \cf4 Brush\cf3  = \cf1 Nothing\cf3 , _\par")
        RTB.AppendLine(" \cf1 Optional\cf3  FONT_STYLE \cf1 As\cf3  \cf4 FontStyle\cf3  = \cf4 FontStyle\cf3 .Regular\par")
        RTB.AppendLine(")\par")
        RTB.AppendLine("  \cf5 REM *** BY JOHN DOE (27/03/2022)***\cf3\par")
        RTB.AppendLine("  \cf1 If\cf3  RENK \cf1 Is\cf3  \cf1 Nothing\cf3  \cf1 Then\cf3  RENK = \cf4 Brushes\cf3 .Black\par")
        RTB.AppendLine("  \cf1 Dim\cf3  YAZI_ORTA \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        RTB.AppendLine("  YAZI_ORTA.LineAlignment = \cf4 StringAlignment\cf3 .Center\par")
        RTB.AppendLine("  YAZI_ORTA.Alignment = \cf4 StringAlignment\cf3 .Center\par")
        RTB.AppendLine("  \cf1 Dim\cf3  YAZI_SAG \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        RTB.AppendLine("  YAZI_SAG.LineAlignment = \cf4 StringAlignment\cf3 .Center\par")
        RTB.AppendLine("  YAZI_SAG.Alignment = \cf4 StringAlignment\cf3 .Far\par")
        RTB.AppendLine("  \cf1 Dim\cf3  YAZI_SOL \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        RTB.AppendLine("  YAZI_SOL.LineAlignment = \cf4 StringAlignment\cf3 .Center\par")
        RTB.AppendLine("  YAZI_SOL.Alignment = \cf4 StringAlignment\cf3 .Near\par")
        RTB.AppendLine("\par")
        RTB.AppendLine("  \cf1 Dim\cf3  GR = CIZ.Save\par")
        RTB.AppendLine("  CIZ.ResetTransform()\par")
        RTB.AppendLine("  CIZ.TranslateTransform(400 + X1, 200 - Y1)\par")
        RTB.AppendLine("  CIZ.RotateTransform(ACI)\par")
        RTB.AppendLine("\par")
        RTB.AppendLine("  \cf1 If\cf3  FORMAT = \cf6 ""ORTA""\cf3  \cf1 Then\cf3  CIZ.DrawString(METIN, \cf1 New\cf3  \cf4 Font\cf3 (FONTADI, FONTSIZE, FONT_STYLE), RENK, 0, 0, YAZI_ORTA)\par")
        RTB.AppendLine("  \cf1 If\cf3  FORMAT = \cf6 ""SA\f2\u286?\f0 ""\cf3  \cf1 Then\cf3  CIZ.DrawString(METIN, \cf1 New\cf3  \cf4 Font\cf3 (FONTADI, FONTSIZE, FONT_STYLE), RENK, 0, 0, YAZI_SAG)\par")
        RTB.AppendLine("  \cf1 If\cf3  FORMAT = \cf6 ""SOL""\cf3  \cf1 Then\cf3  CIZ.DrawString(METIN, \cf1 New\cf3  \cf4 Font\cf3 (FONTADI, FONTSIZE, FONT_STYLE), RENK, 0, 0, YAZI_SOL)\par")
        RTB.AppendLine("  CIZ.Restore(GR)\par")
        RTB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        RTB.AppendLine("\par")
        RTB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  PrintDocument1_PrintPage(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  Printing.\cf4 PrintPageEventArgs\cf3 ) \cf1 Handles\cf3  PrintDocument1.PrintPage\par")
        RTB.AppendLine("  \f1\'c7\f2\u304?\f0 Z\f2\u304?\f0 M(e.Graphics)\par")
        RTB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        RTB.AppendLine("\par")
        RTB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        RTB.AppendLine("  \cf5 REM ***BASKI \f1\'d6\f0 N \f2\u304?\f0 ZLEME***\cf3\par")
        RTB.AppendLine("  PrintDocument1.DefaultPageSettings.Landscape = \cf1 False\cf3\par")
        RTB.AppendLine("  \cf1 DirectCast\cf3 (PrintPreviewDialog1, \cf4 Form\cf3 ).WindowState = \cf4 FormWindowState\cf3 .Maximized\par")
        RTB.AppendLine("  PrintPreviewDialog1.Document = PrintDocument1\par")
        RTB.AppendLine("  PrintPreviewDialog1.ShowDialog()\par")
        RTB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        RTB.AppendLine("\par")
        RTB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        RTB.AppendLine("  \cf5 REM ***YAZDIRMA***\cf3\par")
        RTB.AppendLine("  \cf1 If\cf3  PrintDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        RTB.AppendLine("  PrintDocument1.DefaultPageSettings.Landscape = \cf1 False\cf3\par")
        RTB.AppendLine("  PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName\par")
        RTB.AppendLine("  PrintDocument1.Print()\par")
        RTB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        RTB.AppendLine("\par")
        RTB.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' The last paragraph resets the colour and highlight to their defaults, and the closing
        ' brace on the next line ends the RTF group opened in the header.
        RTB.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        RTB.AppendLine("}")
        RTB.AppendLine("")

        ' Assigning Rtf makes the RichTextBox parse the whole string at once, so the header,
        ' tables and body must form one complete document.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = RTB.ToString
        ' A zoom of 1.7 enlarges the small listing font for reading without changing the RTF
        ' itself.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.7
        ' This sets the name offered when the listing is saved through that form's save dialog.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' FORM_CALL receives this form's Name, so the display form knows which form opened it.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Show opens the form without blocking, so this form stays usable while the listing is
        ' open.
        KOD_GÖSTER_RTF.Show()

    End Sub
End Class
