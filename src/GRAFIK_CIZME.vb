''' <summary>
''' Draws a fixed demonstration picture onto any Graphics surface, so one routine serves the
''' on-screen picture, the print preview and the printer. The picture has two axes, the line y =
''' x/2, an open polyline, polygons, rectangles, ellipses, an arc and rotated labels. On load the
''' form sizes PictureBox1 to 800 by 400 pixels and renders the picture into a bitmap of that size.
''' The preview and print buttons hand PrintDocument1 to a dialog, and its PrintPage handler calls
''' the same drawing routine with the page's Graphics. The shapes use an origin moved to the centre
''' with Y flipped, while the text helper discards that transform and recomputes label positions
''' from PictureBox1's size, so labels only line up with shapes while the box stays 800 by 400. A
''' third button shows a colour-coded RTF listing of the code in a separate viewer form.
''' </summary>
Public Class GRAFIK_CIZME
  Private Sub GRAFIK_CIZME_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    REM PROAGRAM YÜKLEMEDE OTOMATİK ÇALIAIR
    Button1.Text = "BASKI ÖN İZLEME"
    Button2.Text = "YAZDIRMA"
    ' PictureBox1 must be resized before ÖNİZLEME runs, because that routine sizes its bitmap from
    ' the box's current Width and Height, and both the drawing's centre (400, 200) and the label
    ' anchors assume exactly 800 by 400.
    PictureBox1.Size = New Size(800, 400)
    Me.WindowState = FormWindowState.Maximized
    ' This only warns and then carries on; with a scaling mode active the controls may be rescaled
    ' at run time, so PictureBox1 would no longer match the fixed pixel coordinates the drawing
    ' uses.
    If Me.AutoScaleMode <> AutoScaleMode.None Then
      MsgBox("Form1 >>> Properties >>> " & vbCrLf & "AutoScaleMode >>> None" & vbCrLf & "olarak ayarlanmalıdır", MsgBoxStyle.Critical)
    End If
    ' This font applies to the form and to child controls that have no font of their own; the
    ' drawing picks its fonts separately in TEXT_ROTATED_STR.
    Me.Font = New Font("ARIAL", 16, FontStyle.Bold Or FontStyle.Italic)
    ÖNİZLEME()
  End Sub

  ''' <summary>
  ''' Runs once per page during preview and printing; HasMorePages is left at its default of False,
  ''' so every job is a single page carrying the same drawing as the screen.
  ''' </summary>
  Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
    ÇİZİM(e.Graphics)
  End Sub

  Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    REM BASKI ÖN İZLEME
    PrintDocument1.DefaultPageSettings.Landscape = False
    DirectCast(PrintPreviewDialog1, Form).WindowState = FormWindowState.Maximized   'FORM TAM EKRAN ÖN İZLEME SAĞLANIR
    PrintPreviewDialog1.Document = PrintDocument1
    ' ShowDialog blocks until the preview closes; building the preview pages raises PrintPage,
    ' which draws through ÇİZİM.
    PrintPreviewDialog1.ShowDialog()
  End Sub

  Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
    REM YAZDIRMA
    PrintDialog1.Document = PrintDocument1
    ' Cancelling or closing the printer dialog leaves before any page setting is changed.
    If PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
    PrintDocument1.DefaultPageSettings.Landscape = False
    ' PrintDialog1.Document is PrintDocument1, so copies and other settings chosen in the
    ' dialog are applied to it directly.
    PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
    ' A preview under Mono leaves its preview controller on the document, which would print nowhere.
    If PrintDocument1.PrintController.IsPreview Then PrintDocument1.PrintController = New Printing.StandardPrintController
    ' Print runs the job and raises PrintPage; with the default page unit one unit is 1/100 inch
    ' on a printer, so the 800 by 400 drawing comes out about 8 by 4 inches.
    PrintDocument1.Print()
  End Sub

  ''' <summary>
  ''' Draws the whole picture onto CIZ, whether it targets the bitmap from ÖNİZLEME or a printer
  ''' page. It leaves CIZ translated and flipped on return, which only matters to a caller that
  ''' draws afterwards.
  ''' </summary>
  Sub ÇİZİM(CIZ As Graphics)
    REM ***RESİM ARKASI BEYAZ YAPILIR***
    CIZ.Clear(Color.White)

    REM MERKEZ NOKTA 400 SAĞA 200 AŞAĞA KAYDIRILIR
    CIZ.TranslateTransform(400, 200) 'RESİM ORTA NOKTASININ X0, Y0 OLMASI SAĞLANDI
    ' Order matters: each point is flipped first and then shifted. For example (100, 50) becomes
    ' (100, -50) and then lands at pixel (500, 150), so positive Y points up from the centre.
    CIZ.ScaleTransform(1, -1) 'Y EKSENİ YÖNÜ YUKARIYA DOĞRU ÇEVRİLDİ

    REM ***EKSEN CIZGİLERİNİ CIZDIRME (BASİT ÇİZGİ ÇİZME)***
    CIZ.DrawLine(New Pen(Brushes.Blue, 5), -400, 0, 400, 0) 'MAVİ EKSEN
    ' Both axes span the whole 800 by 400 area: X from -400 to 400 and Y from 200 down to -200.
    CIZ.DrawLine(New Pen(Brushes.Red, 5), 0, 200, 0, -200) 'KIRMIZI EKSEN

    REM ***Y= X/2 GRAFİĞİNİN ÇİZİLMESİ (YEŞİL ÇİZGİ)***
    Dim NOKTALAR As New List(Of Point)
    ' Each integer X from -350 to 350 adds one point, 701 in all. X / 2 is a Double that is
    ' rounded to an Integer for Point, with halves going to the even number, so X = 3 gives 2 and
    ' X = 5 also gives 2.
    For X = -350 To 350
      NOKTALAR.Add(New Point(X, X / 2))
    Next
    ' DrawLines joins each point to the next, giving 700 short segments that form the line.
    CIZ.DrawLines(New Pen(Brushes.Green, 5), NOKTALAR.ToArray)

    REM ***NOKTALARLA ÇİZGİ ÇİZME (KIRMIZI ÇİZGİLER)***
    Dim P1 As New List(Of Point)
    ' The three points give an open polyline: DrawLines joins the first to the second and the
    ' second to the third, but never back to the first.
    P1.Add(New Point(-120, -50))
    P1.Add(New Point(-180, -20))
    P1.Add(New Point(-220, -60))
    CIZ.DrawLines(New Pen(Brushes.Red, 7), P1.ToArray)

    REM ***NOKTALARLA KAPALI CIZME MAVİ ÜÇGEN***
    Dim P2 As New List(Of Point)
    P2.Add(New Point(280, 100))
    P2.Add(New Point(320, 100))
    P2.Add(New Point(290, 50))
    ' Unlike DrawLines, DrawPolygon closes the outline by joining the last point back to the
    ' first.
    CIZ.DrawPolygon(New Pen(Brushes.Blue, 5), P2.ToArray)

    REM ***NOKTALARLA KAPALI CIZME PEMBE ÜÇGEN***
    Dim P3 As New List(Of Point)
    P3.Add(New Point(-120, 150))
    P3.Add(New Point(-280, 150))
    P3.Add(New Point(-250, 50))
    ' Fills the triangle with no outline. For the rectangles and ellipses that follow, x and y
    ' name the corner with the smallest coordinates, which after the flip is the bottom-left on
    ' screen; for example the black rectangle (30, 60, 50, 25) covers y 60 to 85, above the X
    ' axis.
    CIZ.FillPolygon(Brushes.Magenta, P3.ToArray)

    REM *** DİKDÖRTGEN CIZME X,Y,WIDTH,HEIGHT***
    CIZ.DrawRectangle(Pens.Black, 30, 60, 50, 25)

    REM *** DİKDÖRTGEN BOYAMA X,Y,WIDTH,HEIGHT***
    CIZ.FillRectangle(Brushes.Coral, 100, 100, 25, 50)

    REM *** ELLIPSE/ÇEMBER CIZME X,Y,WIDTH,HEIGHT***
    CIZ.DrawEllipse(New Pen(Brushes.Black, 7), 150, 150, 50, 25)

    REM *** ELLIPSE BOYAMA X,Y,WIDTH,HEIGHT***
    CIZ.FillEllipse(Brushes.Coral, 200, -200, 50, 100)

    REM *** ÇEMBER CIZME WIDTH=HEIGHT  X,Y,WIDTH,HEIGHT***
    CIZ.DrawEllipse(New Pen(Brushes.Black, 5), 200, 40, 50, 50)

    REM *** ÇEMBER BOYAMA WIDTH=HEIGHT***
    CIZ.FillEllipse(Brushes.Coral, -100, 50, 70, 70)

    REM *** YAY CIZME X,Y,WIDTH,HEIGHT,STARTANGLE,SWEEPANGLE***
    CIZ.DrawArc(New Pen(Brushes.Green, 4), 50, -150, 80, 80, 270, 180)

    ' Label anchors are given as offsets from the centre with positive Y upward, not in the
    ' flipped space; (0, -180) becomes pixel (400, 380), just above the bottom edge.
    TEXT_ROTATED_STR(CIZ, "YAZDIRMA UYGULAMASI", 0, 0, -180, "ORTA", "ARIAL", 24,
                     Brushes.Blue, FontStyle.Bold Or FontStyle.Italic)
    ' The anchor (-400, 200) becomes pixel (0, 0), the top-left corner. With "SOL" the text begins
    ' at the anchor and runs into the picture, turned 45 degrees clockwise.
    TEXT_ROTATED_STR(CIZ, "SOL ÜST KÖŞE", 45, -400, 200, "SOL", "ARIAL", 16, Brushes.Red)
    ' With "SAĞ" the text ends at the anchor, pixel (800, 0), so it extends back into the picture
    ' instead of off its edge.
    TEXT_ROTATED_STR(CIZ, "SAĞ ÜST KÖŞE", -45, 400, 200, "SAĞ", "ARIAL", 16, Brushes.Red)
    TEXT_ROTATED_STR(CIZ, "SOL ALT KÖŞE", -45, -400, -200, "SOL", "ARIAL", 16, Brushes.Red)
    TEXT_ROTATED_STR(CIZ, "SAĞ ALT KÖŞE", 45, 400, -200, "SAĞ", "ARIAL", 16, Brushes.Red)
    TEXT_ROTATED_STR(CIZ, "X EKSENİ", 0, -200, 0, "ORTA", "ARIAL", 20, Brushes.Blue)
    ' -90 turns the text counterclockwise, so it reads bottom to top, centred on pixel (400, 100)
    ' along the red axis.
    TEXT_ROTATED_STR(CIZ, "Y EKSENİ", -90, 0, 100, "ORTA", "ARIAL", 20, Brushes.Red)

  End Sub

  ''' <summary>
  ''' Renders the drawing into a fresh bitmap and shows it in PictureBox1. It also fixes the
  ''' document name and portrait layout used by later preview and print jobs.
  ''' </summary>
  Sub ÖNİZLEME()
    PrintDocument1.DocumentName = "ÇIKTI ALMA UYGULAMASI"
    PrintDocument1.DefaultPageSettings.Landscape = False
    Dim PB As PictureBox = PictureBox1
    ' The bitmap takes PictureBox1's current size, 800 by 400 once Load has run, so the drawing's
    ' pixel coordinates fill it exactly.
    Dim RESIM As New Bitmap(PB.Width, PB.Height)

    ' Using disposes the Graphics once drawing ends; the bitmap itself stays alive because the
    ' picture box keeps it as its Image.
    Using CIZ As Graphics = Graphics.FromImage(RESIM)
      ÇİZİM(CIZ)
    End Using

    ' Normal mode places the image at the top-left without scaling, so one drawing unit matches
    ' one screen pixel.
    PB.SizeMode = PictureBoxSizeMode.Normal
    PB.Image = RESIM
  End Sub

  ''' <summary>
  ''' Draws one string turned by ACI degrees around an anchor that lies X1 to the right of and Y1
  ''' above PictureBox1's centre. FORMAT "ORTA" centres the text on the anchor, "SAĞ" ends it there
  ''' and "SOL" starts it there; any other value draws nothing. Vertically the text is always
  ''' centred on the anchor.
  ''' </summary>
  Sub TEXT_ROTATED_STR(CIZ As Graphics,
                       Optional METIN As String = "VBNET",
                       Optional ACI As Double = 0,
                       Optional X1 As Integer = 0, Optional Y1 As Integer = 0,
                       Optional FORMAT As String = "ORTA",
                       Optional FONTADI As String = "ARIAL",
                       Optional FONTSIZE As Single = 12,
                       Optional RENK As Brush = Nothing,
                       Optional FONT_STYLE As FontStyle = FontStyle.Regular,
                       Optional PB As PictureBox = Nothing
)
    ' The PB argument is replaced here, so the centre always comes from PictureBox1, whatever the
    ' caller passes in.
    PB = PictureBox1
    If RENK Is Nothing Then RENK = Brushes.Black
    ' In each StringFormat, LineAlignment sets the vertical placement and Alignment the horizontal
    ' placement relative to the point passed to DrawString.
    Dim YAZI_ORTA As New StringFormat
    YAZI_ORTA.LineAlignment = StringAlignment.Center
    YAZI_ORTA.Alignment = StringAlignment.Center
    Dim YAZI_SAG As New StringFormat
    YAZI_SAG.LineAlignment = StringAlignment.Center
    YAZI_SAG.Alignment = StringAlignment.Far
    Dim YAZI_SOL As New StringFormat
    YAZI_SOL.LineAlignment = StringAlignment.Center
    YAZI_SOL.Alignment = StringAlignment.Near

    ' Saves the caller's transform so Restore can bring back the translated and flipped space;
    ' without it, shapes drawn after a label would inherit the label's rotation.
    Dim GR = CIZ.Save
    ' Dropping the Y flip keeps the text from being drawn upside down, which is why the anchor has
    ' to be rebuilt below in plain pixel terms.
    CIZ.ResetTransform()
    ' Y1 is subtracted because pixel Y grows downward. For example X1 = -200 and Y1 = 0 give (800
    ' \ 2 - 200, 400 \ 2) = (200, 200).
    CIZ.TranslateTransform(PB.Width \ 2 + X1, PB.Height \ 2 - Y1)
    ' Rotating after the translation turns the text about the anchor itself; positive angles turn
    ' clockwise on screen.
    CIZ.RotateTransform(ACI)

    ' The point (0, 0) is the anchor, because the transform has already moved the origin there.
    If FORMAT = "ORTA" Then CIZ.DrawString(METIN, New Font(FONTADI, FONTSIZE, FONT_STYLE), RENK, 0, 0, YAZI_ORTA)
    If FORMAT = "SAĞ" Then CIZ.DrawString(METIN, New Font(FONTADI, FONTSIZE, FONT_STYLE), RENK, 0, 0, YAZI_SAG)
    If FORMAT = "SOL" Then CIZ.DrawString(METIN, New Font(FONTADI, FONTSIZE, FONT_STYLE), RENK, 0, 0, YAZI_SOL)

    ' Restore also undoes the ResetTransform, so the caller's later drawing is unaffected.
    CIZ.Restore(GR)
  End Sub

  ''' <summary>
  ''' Builds a complete RTF document of a colour-coded code listing, one AppendLine per listing
  ''' line, and shows it in the KOD_GÖSTER_RTF form.
  ''' </summary>
  Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
    REM KOD GÖSTER
    Dim SB As New Text.StringBuilder
    SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset0 Cascadia Mono;}{\f2\fnil\fcharset238 Cascadia Mono;}{\f3\fnil\fcharset162 Arial;}}")
    ' Colour index 0 is the empty automatic entry; the listing uses \cf1 for keywords, \cf3 for
    ' the class name, \cf4 for comments, \cf5 for string literals and \cf2 for plain text.
    SB.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red0\green128\blue0;\red163\green21\blue21;}")
    SB.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
    ' Each \par ends an RTF paragraph; the line breaks that AppendLine adds are ignored by the RTF
    ' reader, so \par alone controls the listing's line breaks.
    SB.AppendLine("\pard\cf1\f0\fs19 Public\cf2  \cf1 Class\cf2  \cf3 GRAFIK_CIZME\cf2\par")
    SB.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  GRAFIK_CIZME_Load(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  \cf1 MyBase\cf2 .Load\par")
    SB.AppendLine("  \cf4 REM PROAGRAM Y\f1\'dcKLEMEDE OTOMAT\f2\u304?K \f1\'c7ALI\f2\'aaIR\cf2\par")
    ' A doubled quote inside the VB literal puts one quote character into the RTF text.
    SB.AppendLine("  Button1.Text = \cf5 ""BASKI \f1\'d6N \f2\u304?ZLEME""\cf2\par")
    SB.AppendLine("  Button2.Text = \cf5 ""YAZDIRMA""\cf2\par")
    SB.AppendLine("  PictureBox1.Size = \cf1 New\cf2  Size(800, 400)\par")
    SB.AppendLine("  \cf1 Me\cf2 .WindowState = FormWindowState.Maximized\par")
    SB.AppendLine("  \cf1 If\cf2  \cf1 Me\cf2 .AutoScaleMode <> AutoScaleMode.None \cf1 Then\cf2\par")
    SB.AppendLine("   MsgBox(\cf5 ""Form1 >>> Properties >>> ""\cf2  & vbCrLf & \cf5 ""AutoScaleMode >>> None""\cf2  & vbCrLf & \cf5 ""olarak ayarlanmal\u305?d\u305?r""\cf2 , MsgBoxStyle.Critical)\par")
    SB.AppendLine("  \cf1 End\cf2  \cf1 If\cf2\par")
    SB.AppendLine("  \cf1 Me\cf2 .Font = \cf1 New\cf2  Font(\cf5 ""ARIAL""\cf2 , 16, FontStyle.Bold \cf1 Or\cf2  FontStyle.Italic)\par")
    SB.AppendLine("  \f1\'d6N\f2\u304?ZLEME()\par")
    SB.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
    SB.AppendLine("\par")
    SB.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  PrintDocument1_PrintPage(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  Printing.PrintPageEventArgs) \cf1 Handles\cf2  PrintDocument1.PrintPage\par")
    SB.AppendLine("  \f1\'c7\f2\u304?Z\u304?M(e.Graphics)\par")
    SB.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
    SB.AppendLine("\par")
    SB.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button1.Click\par")
    SB.AppendLine("  \cf4 REM BASKI \f1\'d6N \f2\u304?ZLEME\cf2\par")
    SB.AppendLine("  PrintDocument1.DefaultPageSettings.Landscape = \cf1 False\cf2\par")
    SB.AppendLine("  \cf1 DirectCast\cf2 (PrintPreviewDialog1, Form).WindowState = FormWindowState.Maximized\par")
    SB.AppendLine("  PrintPreviewDialog1.Document = PrintDocument1\par")
    SB.AppendLine("  PrintPreviewDialog1.ShowDialog()\par")
    SB.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
    SB.AppendLine("\par")
    SB.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button2_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button2.Click\par")
    SB.AppendLine("  \cf4 REM YAZDIRMA\cf2\par")
    SB.AppendLine("  \cf1 If\cf2  PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK \cf1 Then\cf2  \cf1 Exit\cf2  \cf1 Sub\cf2\par")
    SB.AppendLine("  PrintDocument1.DefaultPageSettings.Landscape = \cf1 False\cf2\par")
    SB.AppendLine("  PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName\par")
    SB.AppendLine("  PrintDocument1.Print()\par")
    SB.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
    SB.AppendLine("\par")
    SB.AppendLine(" \cf1 Sub\cf2  \f1\'c7\f2\u304?Z\u304?M(CIZ \cf1 As\cf2  Graphics)\par")
    SB.AppendLine("  \cf4 REM ***GEREK\u304?RSE MM \f1\'d6L\'c7\'dc KULLANMAK \f2\u304?\f1\'c7\f2\u304?N***\cf2\par")
    SB.AppendLine("  \cf4 'CIZ.PageUnit = System.Drawing.GraphicsUnit.Millimeter\cf2\par")
    SB.AppendLine("\par")
    SB.AppendLine("  \cf4 REM ***RES\u304?M ARKASI BEYAZ YAPILIR***\cf2\par")
    SB.AppendLine("  CIZ.Clear(Color.White)\par")
    SB.AppendLine("\par")
    SB.AppendLine("  \cf4 REM MERKEZ NOKTA 400 SA\u286?A 200 A\'aaA\u286?I KAYDIRILIR\cf2\par")
    SB.AppendLine("  CIZ.TranslateTransform(400, 200) \cf4 REM RES\u304?M ORTA NOKTASININ X0, Y0 OLMASI SA\u286?LANDI\cf2\par")
    SB.AppendLine("  CIZ.ScaleTransform(1, -1) \cf4 REM Y EKSEN\u304? Y\f1\'d6N\'dc YUKARIYA DO\f2\u286?RU DE\u286?\u304?\'aaT\u304?R\u304?LD\u304?\cf2\par")
    SB.AppendLine("\par")
    SB.AppendLine("  \cf4 REM ***EKSEN CIZG\u304?LER\u304?N\u304? CIZD\u304?RME (BAS\u304?T \f1\'c7\f2\u304?ZG\u304? \f1\'c7\f2\u304?ZME)***\cf2\par")
    SB.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Brushes.Blue, 5), -400, 0, 400, 0) \cf4 REM MAV\u304? EKSEN\cf2\par")
    SB.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Brushes.Red, 5), 0, 200, 0, -200) \cf4 REM KIRMIZI EKSEN\cf2\par")
    SB.AppendLine("\par")
    SB.AppendLine("  \cf4 'REM ***Y= X/2 GRAF\u304?\u286?\u304?N\u304?N \f1\'c7\f2\u304?Z\u304?LMES\u304? (YE\'aa\u304?L \f1\'c7\f2\u304?ZG\u304?)***\cf2\par")
    SB.AppendLine("  \cf1 Dim\cf2  NOKTALAR \cf1 As\cf2  \cf1 New\cf2  List(\cf1 Of\cf2  Point)\par")
    SB.AppendLine("  \cf1 For\cf2  X = -350 \cf1 To\cf2  350\par")
    SB.AppendLine("   NOKTALAR.Add(\cf1 New\cf2  Point(X, X / 2))\par")
    SB.AppendLine("  \cf1 Next\cf2\par")
    SB.AppendLine("  CIZ.DrawLines(\cf1 New\cf2  Pen(Brushes.Green, 5), NOKTALAR.ToArray)\par")
    SB.AppendLine("\par")
    SB.AppendLine("  \cf4 'REM ***NOKTALARLA \f1\'c7\f2\u304?ZG\u304? C\u304?ZME (KIRMIZI \f1\'c7\f2\u304?ZG\u304?LER)***\cf2\par")
    SB.AppendLine("  \cf1 Dim\cf2  P1 \cf1 As\cf2  \cf1 New\cf2  List(\cf1 Of\cf2  Point)\par")
    SB.AppendLine("  P1.Add(\cf1 New\cf2  Point(-120, -50))\par")
    SB.AppendLine("  P1.Add(\cf1 New\cf2  Point(-180, -20))\par")
    SB.AppendLine("  P1.Add(\cf1 New\cf2  Point(-220, -60))\par")
    SB.AppendLine("  CIZ.DrawLines(\cf1 New\cf2  Pen(Brushes.Red, 7), P1.ToArray)\par")
    SB.AppendLine("\par")
    SB.AppendLine("  \cf4 'REM ***NOKTALARLA KAPALI CIZME MAV\u304? \f1\'dc\'c7GEN***\cf2\par")
    SB.AppendLine("  \cf1 Dim\cf2  P2 \cf1 As\cf2  \cf1 New\cf2  List(\cf1 Of\cf2  Point)\par")
    SB.AppendLine("  P2.Add(\cf1 New\cf2  Point(280, 100))\par")
    SB.AppendLine("  P2.Add(\cf1 New\cf2  Point(320, 100))\par")
    SB.AppendLine("  P2.Add(\cf1 New\cf2  Point(290, 50))\par")
    SB.AppendLine("  CIZ.DrawPolygon(\cf1 New\cf2  Pen(Brushes.Blue, 5), P2.ToArray)\par")
    SB.AppendLine("\par")
    SB.AppendLine("  \cf4 'REM ***NOKTALARLA KAPALI CIZME PEMBE \'dc\'c7GEN***\cf2\par")
    SB.AppendLine("  \cf1 Dim\cf2  P3 \cf1 As\cf2  \cf1 New\cf2  List(\cf1 Of\cf2  Point)\par")
    SB.AppendLine("  P3.Add(\cf1 New\cf2  Point(-120, 150))\par")
    SB.AppendLine("  P3.Add(\cf1 New\cf2  Point(-280, 150))\par")
    SB.AppendLine("  P3.Add(\cf1 New\cf2  Point(-250, 50))\par")
    SB.AppendLine("  CIZ.FillPolygon(Brushes.Magenta, P3.ToArray)\par")
    SB.AppendLine("\par")
    SB.AppendLine("\par")
    SB.AppendLine("  \cf4 REM *** D\f2\u304?KD\f1\'d6RTGEN CIZME X,Y,WIDTH,HEIGHT***\cf2\par")
    SB.AppendLine("  CIZ.DrawRectangle(Pens.Black, 30, 60, 50, 25)\par")
    SB.AppendLine("\par")
    SB.AppendLine("  \cf4 REM *** D\f2\u304?KD\f1\'d6RTGEN BOYAMA X,Y,WIDTH,HEIGHT***\cf2\par")
    SB.AppendLine("  CIZ.FillRectangle(Brushes.Coral, 100, 100, 25, 50)\par")
    SB.AppendLine("\par")
    SB.AppendLine("  \cf4 REM *** ELLIPSE/\'c7EMBER CIZME X,Y,WIDTH,HEIGHT***\cf2\par")
    SB.AppendLine("  CIZ.DrawEllipse(\cf1 New\cf2  Pen(Brushes.Black, 7), 150, 150, 50, 25)\par")
    SB.AppendLine("\par")
    SB.AppendLine("  \cf4 REM *** ELLIPSE BOYAMA X,Y,WIDTH,HEIGHT***\cf2\par")
    SB.AppendLine("  CIZ.FillEllipse(Brushes.Coral, 200, -200, 50, 100)\par")
    SB.AppendLine("\par")
    SB.AppendLine("  \cf4 REM *** \'c7EMBER CIZME WIDTH=HEIGHT  X,Y,WIDTH,HEIGHT***\cf2\par")
    SB.AppendLine("  CIZ.DrawEllipse(\cf1 New\cf2  Pen(Brushes.Black, 5), 200, 40, 50, 50)\par")
    SB.AppendLine("\par")
    SB.AppendLine("  \cf4 REM *** \'c7EMBER BOYAMA WIDTH=HEIGHT***\cf2\par")
    SB.AppendLine("  CIZ.FillEllipse(Brushes.Coral, -100, 50, 70, 70)\par")
    SB.AppendLine("\par")
    SB.AppendLine("  \cf4 REM *** YAY CIZME X,Y,WIDTH,HEIGHT,STARTANGLE,SWEEPANGLE***\cf2\par")
    SB.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Brushes.Green, 4), 50, -150, 80, 80, 270, 180)\par")
    SB.AppendLine("\par")
    SB.AppendLine("  TEXT_ROTATED_STR(CIZ, \cf5 ""YAZDIRMA UYGULAMASI""\cf2 , 0, 0, -180, \cf5 ""ORTA""\cf2 , \cf5 ""ARIAL""\cf2 , 24,\par")
    SB.AppendLine("                   Brushes.Blue, FontStyle.Bold \cf1 Or\cf2  FontStyle.Italic)\par")
    SB.AppendLine("  TEXT_ROTATED_STR(CIZ, \cf5 ""SOL \'dcST K\'d6\f2\'aaE""\cf2 , 45, -400, 200, \cf5 ""SOL""\cf2 , \cf5 ""ARIAL""\cf2 , 16, Brushes.Red)\par")
    SB.AppendLine("  TEXT_ROTATED_STR(CIZ, \cf5 ""SA\u286? \f1\'dcST K\'d6\f2\'aaE""\cf2 , -45, 400, 200, \cf5 ""SA\u286?""\cf2 , \cf5 ""ARIAL""\cf2 , 16, Brushes.Red)\par")
    SB.AppendLine("  TEXT_ROTATED_STR(CIZ, \cf5 ""SOL ALT K\f1\'d6\f2\'aaE""\cf2 , -45, -400, -200, \cf5 ""SOL""\cf2 , \cf5 ""ARIAL""\cf2 , 16, Brushes.Red)\par")
    SB.AppendLine("  TEXT_ROTATED_STR(CIZ, \cf5 ""SA\u286? ALT K\f1\'d6\f2\'aaE""\cf2 , 45, 400, -200, \cf5 ""SA\u286?""\cf2 , \cf5 ""ARIAL""\cf2 , 16, Brushes.Red)\par")
    SB.AppendLine("  TEXT_ROTATED_STR(CIZ, \cf5 ""X EKSEN\u304?""\cf2 , 0, -200, 0, \cf5 ""ORTA""\cf2 , \cf5 ""ARIAL""\cf2 , 20, Brushes.Blue)\par")
    SB.AppendLine("  TEXT_ROTATED_STR(CIZ, \cf5 ""Y EKSEN\u304?""\cf2 , -90, 0, 100, \cf5 ""ORTA""\cf2 , \cf5 ""ARIAL""\cf2 , 20, Brushes.Red)\par")
    SB.AppendLine("\par")
    SB.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
    SB.AppendLine("\par")
    SB.AppendLine(" \cf1 Sub\cf2  \f1\'d6N\f2\u304?ZLEME()\par")
    SB.AppendLine("  PrintDocument1.DocumentName = \cf5 ""\f1\'c7IKTI ALMA UYGULAMASI""\cf2\par")
    SB.AppendLine("  PrintDocument1.DefaultPageSettings.Landscape = \cf1 False\cf2\par")
    SB.AppendLine("  \cf1 Dim\cf2  PB \cf1 As\cf2  PictureBox = PictureBox1\par")
    SB.AppendLine("  \cf1 Dim\cf2  RESIM \cf1 As\cf2  \cf1 New\cf2  Bitmap(PB.Width, PB.Height)\par")
    SB.AppendLine("\par")
    SB.AppendLine("  \cf1 Dim\cf2  CIZ \cf1 As\cf2  Graphics = Graphics.FromImage(RESIM)\par")
    SB.AppendLine("  \'c7\f2\u304?Z\u304?M(CIZ)\par")
    SB.AppendLine("\par")
    SB.AppendLine("  \cf4 REM *** GEREK\u304?RSE RESM\u304? D\f1\'d6ND\'dcRME (AYNALAMA) ***\cf2\par")
    SB.AppendLine("  \cf4 'RESIM.RotateFlip(RotateFlipType.Rotate180FlipX)\cf2\par")
    SB.AppendLine("\par")
    SB.AppendLine("\par")
    SB.AppendLine("  PB.SizeMode = PictureBoxSizeMode.Normal\par")
    SB.AppendLine("  PB.Image = RESIM\par")
    SB.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
    SB.AppendLine("\par")
    SB.AppendLine(" \cf1 Sub\cf2  TEXT_ROTATED_STR(CIZ \cf1 As\cf2  Graphics, \cf1 Optional\cf2  METIN \cf1 As\cf2  \cf1 String\cf2  = \cf5 ""VBNET""\cf2 ,\par")
    SB.AppendLine("\cf1 Optional\cf2  ACI \cf1 As\cf2  \cf1 Double\cf2  = 0,\par")
    SB.AppendLine("\cf1 Optional\cf2  X1 \cf1 As\cf2  \cf1 Integer\cf2  = 0, \cf1 Optional\cf2  Y1 \cf1 As\cf2  \cf1 Integer\cf2  = 0,\par")
    SB.AppendLine("\cf1 Optional\cf2  FORMAT \cf1 As\cf2  \cf1 String\cf2  = \cf5 ""ORTA""\cf2 ,\par")
    SB.AppendLine("\cf1 Optional\cf2  FONTADI \cf1 As\cf2  \cf1 String\cf2  = \cf5 ""ARIAL""\cf2 ,\par")
    SB.AppendLine("\cf1 Optional\cf2  FONTSIZE \cf1 As\cf2  \cf1 Single\cf2  = 12,\par")
    SB.AppendLine("\cf1 Optional\cf2  RENK \cf1 As\cf2  Brush = \cf1 Nothing\cf2 ,\par")
    SB.AppendLine("\cf1 Optional\cf2  FONT_STYLE \cf1 As\cf2  FontStyle = FontStyle.Regular,\par")
    SB.AppendLine("\cf1 Optional\cf2  PB \cf1 As\cf2  PictureBox = \cf1 Nothing\cf2\par")
    SB.AppendLine(")\par")
    SB.AppendLine("  PB = PictureBox1\par")
    SB.AppendLine("  \cf4 REM *** BY ALEX MORGAN (27/03/2022)***\cf2\par")
    SB.AppendLine("  \cf1 If\cf2  RENK \cf1 Is\cf2  \cf1 Nothing\cf2  \cf1 Then\cf2  RENK = Brushes.Black\par")
    SB.AppendLine("  \cf1 Dim\cf2  YAZI_ORTA \cf1 As\cf2  \cf1 New\cf2  StringFormat\par")
    SB.AppendLine("  YAZI_ORTA.LineAlignment = StringAlignment.Center\par")
    SB.AppendLine("  YAZI_ORTA.Alignment = StringAlignment.Center\par")
    SB.AppendLine("  \cf1 Dim\cf2  YAZI_SAG \cf1 As\cf2  \cf1 New\cf2  StringFormat\par")
    SB.AppendLine("  YAZI_SAG.LineAlignment = StringAlignment.Center\par")
    SB.AppendLine("  YAZI_SAG.Alignment = StringAlignment.Far\par")
    SB.AppendLine("  \cf1 Dim\cf2  YAZI_SOL \cf1 As\cf2  \cf1 New\cf2  StringFormat\par")
    SB.AppendLine("  YAZI_SOL.LineAlignment = StringAlignment.Center\par")
    SB.AppendLine("  YAZI_SOL.Alignment = StringAlignment.Near\par")
    SB.AppendLine("\par")
    SB.AppendLine("  \cf1 Dim\cf2  GR = CIZ.Save\par")
    SB.AppendLine("  CIZ.ResetTransform()\par")
    ' In RTF a backslash must be written as \\, so the listing shows the single backslash of the
    ' integer-division operator.
    SB.AppendLine("  CIZ.TranslateTransform(PB.Width \\ 2 + X1, PB.Height \\ 2 - Y1)\par")
    SB.AppendLine("  CIZ.RotateTransform(ACI)\par")
    SB.AppendLine("\par")
    SB.AppendLine("  \cf1 If\cf2  FORMAT = \cf5 ""ORTA""\cf2  \cf1 Then\cf2  CIZ.DrawString(METIN, \cf1 New\cf2  Font(FONTADI, FONTSIZE, FONT_STYLE), RENK, 0, 0, YAZI_ORTA)\par")
    SB.AppendLine("  \cf1 If\cf2  FORMAT = \cf5 ""SA\f2\u286?""\cf2  \cf1 Then\cf2  CIZ.DrawString(METIN, \cf1 New\cf2  Font(FONTADI, FONTSIZE, FONT_STYLE), RENK, 0, 0, YAZI_SAG)\par")
    SB.AppendLine("  \cf1 If\cf2  FORMAT = \cf5 ""SOL""\cf2  \cf1 Then\cf2  CIZ.DrawString(METIN, \cf1 New\cf2  Font(FONTADI, FONTSIZE, FONT_STYLE), RENK, 0, 0, YAZI_SOL)\par")
    SB.AppendLine("  CIZ.Restore(GR)\par")
    SB.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
    SB.AppendLine("\par")
    SB.AppendLine("\cf1 End\cf2  \cf1 Class\cf2\par")
    SB.AppendLine("")
    SB.AppendLine("\pard\cf0\f3\fs29\par")
    ' This brace closes the group opened by {\rtf1; RichTextBox rejects text whose groups are
    ' unbalanced.
    SB.AppendLine("}")
    SB.AppendLine("")

    ' KOD_GÖSTER_RTF is used through its default instance, so repeated clicks reuse one viewer
    ' form and overwrite its contents.
    With KOD_GÖSTER_RTF
      .RichTextBox1.Rtf = SB.ToString
      .RichTextBox1.ZoomFactor = 1.5
      ' The suggested save name is the form's Name plus ".DOC", for example "GRAFIK_CIZME.DOC".
      .SaveFileDialog1.FileName = Me.Name & ".DOC"
      KOD_GÖSTER_RTF.FORM_CALL = Me.Name
      ' Show is modeless, so this form stays usable while the listing is open.
      .Show()
    End With


  End Sub
End Class
