' Builds, as data, the source text of small Windows Forms drawing and printing examples. Each
' function fills a Collection with one-element String arrays, one per source line, and returns it
' untyped. The first entry in each collection is a title equal to the function's name, and nothing
' here runs the generated code. The larger function emits a whole Form1 class whose load, preview,
' print and page events all draw through one shared drawing routine. The smaller function emits a
' stand-alone rotated-text routine.
Partial Public Class KODLAR
    Inherits Form

    ''' <summary>
    ''' Emits a complete Form1 class. Form1_Load sets PictureBox1 to 800 by 400 before calling
    ''' ÖNİZLEME, so the preview bitmap and every centre calculation use those sizes. ÇİZİM then
    ''' draws the same picture onto that bitmap, the print preview and the printed page, because
    ''' each path hands its own Graphics to it.
    ''' </summary>
    Function PICTUREBOX1_ÇİZİM_VE_ÇIKTI_UYGULAMASI()

        ' Each Add stores one line of generated source, and empty strings keep blank lines in the
        ' output.
        Dim KOD As New Collection


        ' This entry is the title, not source code.
        KOD.Add(New String() {"PICTUREBOX1_ÇİZİM_VE_ÇIKTI_UYGULAMASI"})
        KOD.Add(New String() {"Public Class Form1"})
        KOD.Add(New String() {"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})
        KOD.Add(New String() {"Button1.Text = ""BASKI ÖN İZLEME"""})
        KOD.Add(New String() {"Button2.Text = ""YAZDIRMA"""})
        KOD.Add(New String() {"PictureBox1.Size = New Size(800, 400)"})
        KOD.Add(New String() {"Me.WindowState = FormWindowState.Maximized"})
        ' The generated check only warns with a critical message box, and loading continues
        ' whether or not AutoScaleMode is None.
        KOD.Add(New String() {"If Me.AutoScaleMode <> AutoScaleMode.None Then"})
        KOD.Add(New String() {"MsgBox(""Form1 >>> Properties >>> "" & vbCrLf & ""AutoScaleMode >>> None"" & vbCrLf & ""olarak ayarlanmalıdır"", MsgBoxStyle.Critical)"})
        KOD.Add(New String() {"End If"})
        KOD.Add(New String() {"Me.Font = New Font(""ARIAL"", 16, FontStyle.Bold Or FontStyle.Italic)"})
        KOD.Add(New String() {"ÖNİZLEME()"})

        KOD.Add(New String() {"End Sub"})
        KOD.Add(New String() {"Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click"})
        KOD.Add(New String() {"REM BASKI ÖN İZLEME"})

        ' The preview path sets landscape and the print path sets portrait before printing, so
        ' whichever button runs last decides the orientation PrintDocument1 keeps.
        KOD.Add(New String() {"PrintDocument1.DefaultPageSettings.Landscape = True"})
        KOD.Add(New String() {"DirectCast(PrintPreviewDialog1, Form).WindowState = FormWindowState.Maximized"})

        KOD.Add(New String() {"PrintPreviewDialog1.Document = PrintDocument1"})
        KOD.Add(New String() {"PrintPreviewDialog1.ShowDialog()"})


        KOD.Add(New String() {"End Sub"})
        KOD.Add(New String() {"Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click"})
        KOD.Add(New String() {"REM YAZDIRMA"})

        ' Printing stops here unless the dialog returns OK; only then is the chosen printer name
        ' copied onto PrintDocument1.
        KOD.Add(New String() {"If PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})


        KOD.Add(New String() {"PrintDocument1.DefaultPageSettings.Landscape = False"})

        KOD.Add(New String() {"PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName"})

        KOD.Add(New String() {"PrintDocument1.Print()"})


        KOD.Add(New String() {"End Sub"})
        ' Each previewed or printed page is drawn by passing the page Graphics to ÇİZİM, which
        ' still centres on PictureBox1's size rather than the page's.
        KOD.Add(New String() {"Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage"})
        KOD.Add(New String() {"ÇİZİM(e.Graphics)"})
        KOD.Add(New String() {"End Sub"})


        KOD.Add(New String() {"Sub ÖNİZLEME()"})


        KOD.Add(New String() {"PrintDocument1.DocumentName = ""ÇIKTI ALMA UYGULAMASI"""})
        KOD.Add(New String() {"PrintDocument1.DefaultPageSettings.Landscape = False"})
        ' The bitmap takes PictureBox1's current size, 800 by 400 after Form1_Load, so with
        ' SizeMode Normal the picture fills the box pixel for pixel.
        KOD.Add(New String() {"Dim RESIM As New Bitmap(PictureBox1.Width, PictureBox1.Height)"})
        KOD.Add(New String() {""})
        KOD.Add(New String() {"Dim CIZ As Graphics = Graphics.FromImage(RESIM)"})
        KOD.Add(New String() {"ÇİZİM(CIZ)"})
        KOD.Add(New String() {""})
        KOD.Add(New String() {"REM *** GEREKİRSE RESMİ DÖNDÜRME (AYNALAMA) ***"})

        ' The mirroring step is emitted as a VB comment, so the generated program applies it only
        ' if it is uncommented.
        KOD.Add(New String() {"'RESIM.RotateFlip(RotateFlipType.Rotate180FlipX)"})
        KOD.Add(New String() {""})


        KOD.Add(New String() {"PictureBox1.SizeMode = PictureBoxSizeMode.Normal"})
        KOD.Add(New String() {"PictureBox1.Image = RESIM"})

        KOD.Add(New String() {"End Sub"})
        KOD.Add(New String() {""})
        KOD.Add(New String() {"Sub ÇİZİM(CIZ As Graphics, Optional PB As PictureBox = Nothing)"})
        ' Whatever is passed as PB is replaced by PictureBox1, so the centre always comes from
        ' that control.
        KOD.Add(New String() {"PB = PictureBox1"})
        KOD.Add(New String() {"REM ***GEREKİRSE MM ÖLÇÜ KULLANMAK İÇİN***"})
        KOD.Add(New String() {"'CIZ.PageUnit = System.Drawing.GraphicsUnit.Millimeter"})
        KOD.Add(New String() {""})
        KOD.Add(New String() {"REM ***RESİM ARKASI BEYAZ YAPILIR***"})
        KOD.Add(New String() {"CIZ.Clear(Color.White)"})
        KOD.Add(New String() {""})
        KOD.Add(New String() {"REM MERKEZ NOKTA 400 SAĞA 200 AŞAĞI KAYDIRILIR"})
        ' With an 800 by 400 box, Width \ 2 = 400 and Height \ 2 = 200, so drawing point (0,0)
        ' lands on pixel (400,200). After the scale on the next line positive Y goes up, making
        ' (-400,200) the top-left corner.
        KOD.Add(New String() {"CIZ.TranslateTransform(PB.Width \ 2, PB.Height \ 2) REM RESİM ORTA NOKTASININ X0, Y0 OLMASI SAĞLANDI"})
        KOD.Add(New String() {"CIZ.ScaleTransform(1, -1) REM Y EKSENİ YÖNÜ YUKARIYA DOĞRU DEĞİŞTİRİLDİ"})
        KOD.Add(New String() {""})
        KOD.Add(New String() {"REM ***EKSEN CIZGİLERİNİ CIZDİRME (BASİT ÇİZGİ ÇİZME)***"})
        ' The axes span the whole box, X from -400 to 400 and Y from 200 down to -200, in the
        ' centred, upward-Y units.
        KOD.Add(New String() {"CIZ.DrawLine(New Pen(Brushes.Blue, 5), -400, 0, 400, 0) REM MAVİ EKSEN"})
        KOD.Add(New String() {"CIZ.DrawLine(New Pen(Brushes.Red, 5), 0, 200, 0, -200) REM KIRMIZI EKSEN"})
        KOD.Add(New String() {""})

        KOD.Add(New String() {"'REM ***Y= X/2 GRAFİĞİNİN ÇİZİLMESİ (YEŞİL ÇİZGİ)***"})
        KOD.Add(New String() {"Dim NOKTALAR As New List(Of Point)"})
        ' The loop yields 701 points, one per integer X, tracing y = x/2 from (-350,-175) to
        ' (350,175).
        KOD.Add(New String() {"For X = -350 To 350"})
        KOD.Add(New String() {"NOKTALAR.Add(New Point(X, X / 2))"})
        KOD.Add(New String() {"Next"})
        KOD.Add(New String() {"CIZ.DrawLines(New Pen(Brushes.Green, 5), NOKTALAR.ToArray)"})
        KOD.Add(New String() {""})

        KOD.Add(New String() {"'REM ***NOKTALARLA ÇİZGİ CİZME (KIRMIZI ÇİZGİLER)***"})
        KOD.Add(New String() {"Dim P1 As New List(Of Point)"})
        KOD.Add(New String() {"P1.Add(New Point(-120, -50))"})
        KOD.Add(New String() {"P1.Add(New Point(-180, -20))"})
        KOD.Add(New String() {"P1.Add(New Point(-220, -60))"})

        ' DrawLines joins the three points in order without closing the shape; DrawPolygon below
        ' adds the closing edge.
        KOD.Add(New String() {"CIZ.DrawLines(New Pen(Brushes.Red, 7), P1.ToArray)"})
        KOD.Add(New String() {""})

        KOD.Add(New String() {"'REM ***NOKTALARLA KAPALI CIZME MAVİ ÜÇGEN***"})
        KOD.Add(New String() {"Dim P2 As New List(Of Point)"})
        KOD.Add(New String() {"P2.Add(New Point(280, 100))"})
        KOD.Add(New String() {"P2.Add(New Point(320, 100))"})
        KOD.Add(New String() {"P2.Add(New Point(290, 50))"})

        KOD.Add(New String() {"CIZ.DrawPolygon(New Pen(Brushes.Blue, 5), P2.ToArray)"})
        KOD.Add(New String() {""})
        KOD.Add(New String() {"'REM ***NOKTALARLA KAPALI CIZME PEMBE ÜÇGEN***"})
        KOD.Add(New String() {"Dim P3 As New List(Of Point)"})
        KOD.Add(New String() {"P3.Add(New Point(-120, 150))"})
        KOD.Add(New String() {"P3.Add(New Point(-280, 150))"})
        KOD.Add(New String() {"P3.Add(New Point(-250, 50))"})

        ' FillPolygon paints the triangle's interior with no outline.
        KOD.Add(New String() {"CIZ.FillPolygon(Brushes.Magenta, P3.ToArray)"})
        KOD.Add(New String() {""})
        KOD.Add(New String() {""})

        KOD.Add(New String() {"REM *** DİKDÖRTGEN CIZME X,Y,WIDTH,HEIGHT***"})
        ' Because Y is flipped, the X,Y corner of each rectangle and ellipse box ends up at its
        ' bottom-left on screen. Here the rectangle spans Y 60 to 85, above the blue axis.
        KOD.Add(New String() {"CIZ.DrawRectangle(Pens.Black, 30, 60, 50, 25)"})
        KOD.Add(New String() {""})

        KOD.Add(New String() {"REM *** DİKDÖRTGEN BOYAMA X,Y,WIDTH,HEIGHT***"})
        KOD.Add(New String() {"CIZ.FillRectangle(Brushes.Coral, 100, 100, 25, 50)"})
        KOD.Add(New String() {""})

        KOD.Add(New String() {"REM *** ELLIPSE/ÇEMBER CIZME X,Y,WIDTH,HEIGHT***"})
        KOD.Add(New String() {"CIZ.DrawEllipse(New Pen(Brushes.Black, 7), 150, 150, 50, 25)"})
        KOD.Add(New String() {""})

        KOD.Add(New String() {"REM *** ELLIPSE BOYAMA X,Y,WIDTH,HEIGHT***"})
        KOD.Add(New String() {"CIZ.FillEllipse(Brushes.Coral, 200, -200, 50, 100)"})
        KOD.Add(New String() {""})

        KOD.Add(New String() {"REM *** ÇEMBER CIZME WIDTH=HEIGHT X,Y,WIDTH,HEIGHT***"})
        KOD.Add(New String() {"CIZ.DrawEllipse(New Pen(Brushes.Black, 5), 200, 40, 50, 50)"})
        KOD.Add(New String() {""})

        KOD.Add(New String() {"REM *** ÇEMBER BOYAMA WIDTH=HEIGHT***"})
        KOD.Add(New String() {"CIZ.FillEllipse(Brushes.Coral, -100, 50, 70, 70)"})
        KOD.Add(New String() {""})

        KOD.Add(New String() {"REM *** YAY CIZME X,Y,WIDTH,HEIGHT,STARTANGLE,SWEEPANGLE***"})
        ' With Y flipped, a positive sweep turns counter-clockwise on screen, so 270 through 450
        ' degrees covers the right half of the 80 by 80 circle.
        KOD.Add(New String() {"CIZ.DrawArc(New Pen(Brushes.Green, 4), 50, -150, 80, 80, 270, 180)"})
        KOD.Add(New String() {""})
        ' The call is split over two emitted lines; the first ends with a comma, so VB reads the
        ' next line as its continuation. An angle of -180 turns the title upside down about the
        ' centre.
        KOD.Add(New String() {"TEXT_ROTATED_STR_MC(CIZ, ""YAZDIRMA UYGULAMASI"", 0, 0, -180, ""ORTA"", ""ARIAL"", 24,"})
        KOD.Add(New String() {"Brushes.Blue, FontStyle.Bold Or FontStyle.Italic)"})

        ' Each corner label is anchored at a corner of the 800 by 400 box. SOL labels start at the
        ' anchor and SAĞ labels end at it, and the ±45 angles tilt every label toward the centre.
        KOD.Add(New String() {"TEXT_ROTATED_STR_MC(CIZ, ""SOL ÜST KÖŞE"", 45, -400, 200, ""SOL"", ""ARIAL"", 16, Brushes.Red)"})
        KOD.Add(New String() {"TEXT_ROTATED_STR_MC(CIZ, ""SAĞ ÜST KÖŞE"", -45, 400, 200, ""SAĞ"", ""ARIAL"", 16, Brushes.Red)"})
        KOD.Add(New String() {"TEXT_ROTATED_STR_MC(CIZ, ""SOL ALT KÖŞE"", -45, -400, -200, ""SOL"", ""ARIAL"", 16, Brushes.Red)"})
        KOD.Add(New String() {"TEXT_ROTATED_STR_MC(CIZ, ""SAĞ ALT KÖŞE"", 45, 400, -200, ""SAĞ"", ""ARIAL"", 16, Brushes.Red)"})
        KOD.Add(New String() {"TEXT_ROTATED_STR_MC(CIZ, ""X EKSENİ"", 0, -200, 0, ""ORTA"", ""ARIAL"", 20, Brushes.Blue)"})
        ' The -90 angle makes the label read from bottom to top along the red axis.
        KOD.Add(New String() {"TEXT_ROTATED_STR_MC(CIZ, ""Y EKSENİ"", -90, 0, 100, ""ORTA"", ""ARIAL"", 20, Brushes.Red)"})

        KOD.Add(New String() {"End Sub"})

        ' Draws one string at a point given in the same centred, upward-Y units as ÇİZİM, but
        ' under an unflipped transform so the glyphs are not mirrored.
        KOD.Add(New String() {"Sub TEXT_ROTATED_STR_MC(CIZ As Graphics, Optional METIN As String = ""VBNET"","})
        KOD.Add(New String() {"Optional ACI As Double = 0,"})
        KOD.Add(New String() {"Optional X1 As Integer = 0, Optional Y1 As Integer = 0,"})
        KOD.Add(New String() {"Optional FORMAT As String = ""ORTA"","})
        KOD.Add(New String() {"Optional FONTADI As String = ""ARIAL"","})
        KOD.Add(New String() {"Optional FONTSIZE As Single = 12,"})
        KOD.Add(New String() {"Optional RENK As Brush = Nothing,"})
        KOD.Add(New String() {"Optional FONT_STYLE As FontStyle = FontStyle.Regular,"})
        KOD.Add(New String() {"Optional PB As PictureBox = Nothing"})
        KOD.Add(New String() {")"})
        KOD.Add(New String() {""})

        KOD.Add(New String() {"PB = PictureBox1"})

        KOD.Add(New String() {"REM *** BY AHMET YILDIZ (27/03/2022)***"})
        ' A Nothing brush falls back to black, since an Optional parameter's default must be a
        ' constant and Brushes.Black is not.
        KOD.Add(New String() {"If RENK Is Nothing Then RENK = Brushes.Black"})

        ' The three formats differ only horizontally: Center centres the text on the anchor, Far
        ' ends it there and Near starts it there. All three centre the text vertically.
        KOD.Add(New String() {"Dim YAZI_ORTA As New StringFormat"})
        KOD.Add(New String() {"YAZI_ORTA.LineAlignment = StringAlignment.Center"})
        KOD.Add(New String() {"YAZI_ORTA.Alignment = StringAlignment.Center"})

        KOD.Add(New String() {"Dim YAZI_SAG As New StringFormat"})
        KOD.Add(New String() {"YAZI_SAG.LineAlignment = StringAlignment.Center"})
        KOD.Add(New String() {"YAZI_SAG.Alignment = StringAlignment.Far"})

        KOD.Add(New String() {"Dim YAZI_SOL As New StringFormat"})
        KOD.Add(New String() {"YAZI_SOL.LineAlignment = StringAlignment.Center"})
        KOD.Add(New String() {"YAZI_SOL.Alignment = StringAlignment.Near"})
        KOD.Add(New String() {""})

        ' The saved state holds ÇİZİM's flipped transform. Resetting and later restoring it lets
        ' the text be drawn without the flip while later drawing continues in flipped units.
        KOD.Add(New String() {"Dim GR = CIZ.Save"})
        KOD.Add(New String() {"CIZ.ResetTransform()"})
        ' Y1 is subtracted so that Y points up. With an 800 by 400 box, X1 = -400 and Y1 = 200
        ' give a translation of (0,0), the top-left pixel.
        KOD.Add(New String() {"CIZ.TranslateTransform(PB.Width \ 2 + X1, PB.Height \ 2 - Y1)"})
        KOD.Add(New String() {""})
        ' The rotation follows the move, so the text turns about its own anchor, and positive
        ' angles turn clockwise on screen.
        KOD.Add(New String() {"CIZ.RotateTransform(ACI)"})
        KOD.Add(New String() {""})
        ' Only the exact strings ORTA, SAĞ and SOL draw anything; any other FORMAT leaves the
        ' surface unchanged.
        KOD.Add(New String() {"If FORMAT = ""ORTA"" Then CIZ.DrawString(METIN, New Font(FONTADI, FONTSIZE, FONT_STYLE), RENK, 0, 0, YAZI_ORTA)"})
        KOD.Add(New String() {"If FORMAT = ""SAĞ"" Then CIZ.DrawString(METIN, New Font(FONTADI, FONTSIZE, FONT_STYLE), RENK, 0, 0, YAZI_SAG)"})
        KOD.Add(New String() {"If FORMAT = ""SOL"" Then CIZ.DrawString(METIN, New Font(FONTADI, FONTSIZE, FONT_STYLE), RENK, 0, 0, YAZI_SOL)"})
        KOD.Add(New String() {"CIZ.Restore(GR)"})
        KOD.Add(New String() {"End Sub"})

        KOD.Add(New String() {"End Class"})
        KOD.Add(New String() {""})

        Return KOD
    End Function


    ''' <summary>
    ''' Emits a stand-alone version of the rotated-text routine that has no PictureBox parameter and
    ''' uses underscore line continuations.
    ''' </summary>
    Function TEXT_ROTATED_STR()
        Dim KOD As New Collection

        KOD.Add(New String() {"TEXT_ROTATED_STR"})
        KOD.Add(New String() {"Sub TEXT_ROTATED_STR(CIZ As Graphics, Optional METIN As String = ""VBNET"", _"})
        KOD.Add(New String() {"Optional ACI As Double = 0, _"})
        KOD.Add(New String() {"Optional X1 As Integer = 0, Optional Y1 As Integer = 0, _"})
        KOD.Add(New String() {"Optional FORMAT As String = ""ORTA"", _"})
        KOD.Add(New String() {"Optional FONTADI As String = ""ARIAL"", _"})
        KOD.Add(New String() {"Optional FONTSIZE As Single = 12, _"})
        KOD.Add(New String() {"Optional RENK As Brush = Nothing, _"})
        KOD.Add(New String() {"Optional FONT_STYLE As FontStyle = FontStyle.Regular"})
        KOD.Add(New String() {")"})


        KOD.Add(New String() {"REM *** BY AHMET YILDIZ (27/03/2022)***"})
        KOD.Add(New String() {"If RENK Is Nothing Then RENK = Brushes.Black"})

        KOD.Add(New String() {"Dim YAZI_ORTA As New StringFormat"})
        KOD.Add(New String() {"YAZI_ORTA.LineAlignment = StringAlignment.Center"})
        KOD.Add(New String() {"YAZI_ORTA.Alignment = StringAlignment.Center"})

        KOD.Add(New String() {"Dim YAZI_SAG As New StringFormat"})
        KOD.Add(New String() {"YAZI_SAG.LineAlignment = StringAlignment.Center"})
        KOD.Add(New String() {"YAZI_SAG.Alignment = StringAlignment.Far"})

        KOD.Add(New String() {"Dim YAZI_SOL As New StringFormat"})
        KOD.Add(New String() {"YAZI_SOL.LineAlignment = StringAlignment.Center"})
        KOD.Add(New String() {"YAZI_SOL.Alignment = StringAlignment.Near"})
        KOD.Add(New String() {""})

        KOD.Add(New String() {"Dim GR = CIZ.Save"})
        KOD.Add(New String() {"CIZ.ResetTransform()"})
        ' The centre is fixed at (400,200), the middle of an 800 by 400 surface such as the sized
        ' PictureBox1, so X1 = 0 and Y1 = 0 put the anchor there.
        KOD.Add(New String() {"CIZ.TranslateTransform(400 + X1, 200 - Y1)"})
        KOD.Add(New String() {"CIZ.RotateTransform(ACI)"})
        KOD.Add(New String() {""})
        KOD.Add(New String() {"If FORMAT = ""ORTA"" Then CIZ.DrawString(METIN, New Font(FONTADI, FONTSIZE, FONT_STYLE), RENK, 0, 0, YAZI_ORTA)"})
        KOD.Add(New String() {"If FORMAT = ""SAĞ"" Then CIZ.DrawString(METIN, New Font(FONTADI, FONTSIZE, FONT_STYLE), RENK, 0, 0, YAZI_SAG)"})
        KOD.Add(New String() {"If FORMAT = ""SOL"" Then CIZ.DrawString(METIN, New Font(FONTADI, FONTSIZE, FONT_STYLE), RENK, 0, 0, YAZI_SOL)"})
        KOD.Add(New String() {"CIZ.Restore(GR)"})
        KOD.Add(New String() {"End Sub"})

        KOD.Add(New String() {""})

        Return KOD
    End Function

End Class
