''' <summary>
''' Draws a fixed legend of flowchart symbols with red captions into a bitmap once at form load, and
''' lets the user open a syntax-coloured RTF listing of drawing code in the KOD_GÖSTER_RTF form. The
''' load handler creates a Graphics on a new bitmap, issues every shape and label at hard-coded
''' pixel positions, disposes the Graphics and hands the finished bitmap to PictureBox1. Shapes are
''' not drawn in one pass each: their edges are interleaved, so one outline can draw its sides many
''' lines apart. The menu handler shares no state with the drawing; it only builds text and passes
''' values to the other form.
''' </summary>
Public Class AKIS
    ''' <summary>
    ''' At load a bitmap the size of the picture box is drawn once and assigned as the image. All
    ''' coordinates are fixed pixels, so the drawing does not scale with the window. A zero width or
    ''' height, as when the box has no area, makes the Bitmap constructor throw ArgumentException.
    ''' </summary>
    Private Sub PictureBox1_Paint(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim RESIM As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim CIZ As Graphics = Graphics.FromImage(RESIM)
        ' A new Bitmap starts fully transparent, so without this fill the picture box's own
        ' background would show through everything that is not stroked.
        CIZ.Clear(Color.White)
        CIZ.DrawLine(New Pen(Color.Black, 3), 343, 663, 404, 663)
        CIZ.DrawLine(New Pen(Color.Black, 3), 404, 611, 224, 611)
        ' A 37 by 37 circle whose box starts at (388,316); its caption sits beside it in two lines
        ' at x 478, y 325 and 358.
        CIZ.DrawEllipse(New Pen(Color.Black, 3), 388, 316, 37, 37)
        CIZ.DrawArc(New Pen(Color.Black, 3), 325, 420, 159, 159, 247, 24)
        CIZ.DrawArc(New Pen(Color.Black, 3), 325, 302, 159, 159, 89, 24)
        CIZ.DrawArc(New Pen(Color.Black, 3), 323, 388, 163, 163, 89, 22)
        CIZ.DrawLine(New Pen(Color.Black, 3), 343, 75, 407, 139)
        CIZ.DrawLine(New Pen(Color.Black, 3), 407, 12, 343, 75)
        CIZ.DrawLine(New Pen(Color.Black, 3), 224, 611, 224, 687)
        CIZ.DrawArc(New Pen(Color.Black, 3), 218, 587, 100, 100, 67, 23)
        CIZ.DrawLine(New Pen(Color.Black, 3), 224, 687, 268, 687)
        CIZ.DrawArc(New Pen(Color.Black, 3), 293, 663, 100, 100, 247, 23)
        CIZ.DrawLine(New Pen(Color.Black, 3), 287, 683, 323, 667)
        CIZ.DrawLine(New Pen(Color.Black, 3), 195, 302, 51, 302)
        CIZ.DrawLine(New Pen(Color.Black, 3), 152, 438, 62, 438)
        CIZ.DrawLine(New Pen(Color.Black, 3), 62, 528, 152, 528)
        CIZ.DrawLine(New Pen(Color.Black, 3), 15, 392, 159, 392)
        CIZ.DrawLine(New Pen(Color.Black, 3), 195, 165, 15, 165)
        CIZ.DrawLine(New Pen(Color.Black, 3), 15, 255, 195, 255)
        CIZ.DrawLine(New Pen(Color.Black, 3), 17, 483, 62, 528)
        CIZ.DrawLine(New Pen(Color.Black, 3), 62, 438, 17, 483)
        CIZ.DrawLine(New Pen(Color.Black, 3), 51, 302, 15, 392)
        CIZ.DrawLine(New Pen(Color.Black, 3), 15, 165, 15, 255)
        ' Every caption uses a new 20 point Arial font and the shared red system brush; at the
        ' default 96 DPI one line is about 27 px tall, which is why stacked captions sit about 33
        ' px apart.
        CIZ.DrawString("DÖNGÜ", New Font("ARIAL", 20), Brushes.Red, 206, 524)
        CIZ.DrawString("KOŞULLU", New Font("ARIAL", 20), Brushes.Red, 206, 491)
        CIZ.DrawLine(New Pen(Color.Black, 3), 152, 528, 197, 483)
        CIZ.DrawLine(New Pen(Color.Black, 3), 197, 483, 152, 438)
        CIZ.DrawLine(New Pen(Color.Black, 3), 361, 440, 361, 530)
        CIZ.DrawArc(New Pen(Color.Black, 3), 361, 509, 37, 37, 100, 71)
        CIZ.DrawArc(New Pen(Color.Black, 3), 361, 425, 37, 37, 190, 64)
        CIZ.DrawArc(New Pen(Color.Black, 3), 361, 418, 37, 37, 106, 64)
        CIZ.DrawString("GİRİŞ (G)", New Font("ARIAL", 20), Brushes.Red, 204, 345)
        CIZ.DrawString("ÇIKIŞ (Ç)", New Font("ARIAL", 20), Brushes.Red, 204, 371)
        CIZ.DrawString("İŞLEM", New Font("ARIAL", 20), Brushes.Red, 204, 218)
        CIZ.DrawArc(New Pen(Color.Black, 3), 158, 265, 74, 74, 112, 68)
        CIZ.DrawLine(New Pen(Color.Black, 3), 195, 302, 159, 392)
        CIZ.DrawLine(New Pen(Color.Black, 3), 195, 255, 195, 165)
        CIZ.DrawLine(New Pen(Color.Black, 3), 361, 205, 372, 203)
        CIZ.DrawLine(New Pen(Color.Black, 3), 361, 205, 397, 205)
        CIZ.DrawLine(New Pen(Color.Black, 3), 361, 205, 372, 207)
        CIZ.DrawArc(New Pen(Color.Black, 3), 95, 30, 87, 87, 268, 184)
        CIZ.DrawArc(New Pen(Color.Black, 3), 16, 30, 87, 87, 88, 184)
        CIZ.DrawLine(New Pen(Color.Black, 3), 59, 30, 139, 30)
        CIZ.DrawLine(New Pen(Color.Black, 3), 139, 117, 59, 117)
        CIZ.DrawString("DURMA", New Font("ARIAL", 20), Brushes.Red, 204, 89)
        CIZ.DrawString("BAŞLAMA", New Font("ARIAL", 20), Brushes.Red, 204, 60)
        CIZ.DrawLine(New Pen(Color.Black, 3), 407, 139, 471, 75)
        CIZ.DrawLine(New Pen(Color.Black, 3), 404, 663, 404, 611)
        CIZ.DrawString("DİSKE", New Font("ARIAL", 20), Brushes.Red, 478, 461)
        CIZ.DrawString("KAYIT", New Font("ARIAL", 20), Brushes.Red, 478, 494)
        CIZ.DrawLine(New Pen(Color.Black, 3), 451, 530, 451, 440)
        CIZ.DrawString("YAZDIR", New Font("ARIAL", 20), Brushes.Red, 413, 651)
        CIZ.DrawArc(New Pen(Color.Black, 3), 326, 388, 163, 163, 69, 22)
        CIZ.DrawArc(New Pen(Color.Black, 3), 414, 509, 37, 37, 9, 71)
        CIZ.DrawArc(New Pen(Color.Black, 3), 283, 224, 237, 237, 73, 16)
        CIZ.DrawArc(New Pen(Color.Black, 3), 283, 420, 237, 237, 271, 16)
        CIZ.DrawArc(New Pen(Color.Black, 3), 405, 424, 47, 47, 288, 55)
        CIZ.DrawArc(New Pen(Color.Black, 3), 405, 410, 47, 47, 17, 55)
        CIZ.DrawString("AKIŞ", New Font("ARIAL", 20), Brushes.Red, 478, 325)
        CIZ.DrawString("BAĞLANTISI", New Font("ARIAL", 20), Brushes.Red, 478, 358)
        CIZ.DrawString("AKIŞ", New Font("ARIAL", 20), Brushes.Red, 478, 197)
        CIZ.DrawString("YÖNLERİ", New Font("ARIAL", 20), Brushes.Red, 478, 230)
        CIZ.DrawLine(New Pen(Color.Black, 3), 406, 160, 406, 196)
        CIZ.DrawLine(New Pen(Color.Black, 3), 451, 205, 415, 205)
        CIZ.DrawLine(New Pen(Color.Black, 3), 406, 250, 406, 214)
        CIZ.DrawLine(New Pen(Color.Black, 3), 406, 250, 404, 239)
        CIZ.DrawLine(New Pen(Color.Black, 3), 406, 250, 408, 239)
        CIZ.DrawLine(New Pen(Color.Black, 3), 451, 205, 439, 207)
        CIZ.DrawLine(New Pen(Color.Black, 3), 451, 205, 439, 203)
        CIZ.DrawLine(New Pen(Color.Black, 3), 406, 160, 408, 172)
        CIZ.DrawLine(New Pen(Color.Black, 3), 406, 160, 404, 172)
        CIZ.DrawString("KARAR VERME", New Font("ARIAL", 20), Brushes.Red, 483, 100)
        CIZ.DrawString("KARŞILAŞTIRMA", New Font("ARIAL", 20), Brushes.Red, 483, 67)
        CIZ.DrawLine(New Pen(Color.Black, 3), 407, 12, 471, 75)
        ' Disposing the Graphics only releases the drawing surface; the bitmap itself stays valid
        ' and is what the picture box keeps.
        CIZ.Dispose()
        PictureBox1.Image = RESIM
    End Sub

    ''' <summary>
    ''' Builds a complete RTF document line by line, loads it into the viewer form, presets that
    ''' form's save name and caller field, and shows it without waiting for it to close.
    ''' </summary>
    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click


        Dim sb As Text.StringBuilder = New Text.StringBuilder
        ' The RTF header sets code page 1254 for \'hh escapes and makes font 0 the default. It
        ' defines four fonts, and the later \f1, \f2 and \f3 switches select those entries by
        ' index, so reordering the table changes how escaped letters and the tail paragraph are
        ' rendered.
        sb.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset0 Cascadia Mono;}{\f2\fnil\fcharset238 Cascadia Mono;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' The colour table starts with an empty entry, so \cf0 means automatic colour. \cf1 is
        ' pure blue (used for keywords), \cf2 black (plain code), \cf3 the teal 43,145,175 (the
        ' class name) and \cf4 the dark red 163,21,21 (string literals).
        sb.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        sb.AppendLine("\viewkind4\uc1\pard\cf1\f0\fs19 Public\cf2  \cf1 Class\cf2  \cf3 AKIS\cf2\par")
        ' RTF ignores the CR/LF that AppendLine adds, so each visible line break comes only from
        ' the \par at the end of the appended text.
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  PictureBox1_Paint(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  PaintEventArgs) \cf1 Handles\cf2  PictureBox1.Paint\par")
        sb.AppendLine("  \cf1 Dim\cf2  RESIM \cf1 As\cf2  \cf1 New\cf2  Bitmap(PictureBox1.Width, PictureBox1.Height)\par")
        sb.AppendLine("  \cf1 Dim\cf2  CIZ \cf1 As\cf2  Graphics = Graphics.FromImage(RESIM)\par")
        sb.AppendLine("  CIZ.Clear(Color.White)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 343, 663, 404, 663)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 404, 611, 224, 611)\par")
        sb.AppendLine("  CIZ.DrawEllipse(\cf1 New\cf2  Pen(Color.Black, 3), 388, 316, 37, 37)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 3), 325, 420, 159, 159, 247, 24)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 3), 325, 302, 159, 159, 89, 24)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 3), 323, 388, 163, 163, 89, 22)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 343, 75, 407, 139)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 407, 12, 343, 75)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 224, 611, 224, 687)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 3), 218, 587, 100, 100, 67, 23)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 224, 687, 268, 687)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 3), 293, 663, 100, 100, 247, 23)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 287, 683, 323, 667)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 195, 302, 51, 302)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 152, 438, 62, 438)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 62, 528, 152, 528)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 15, 392, 159, 392)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 195, 165, 15, 165)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 15, 255, 195, 255)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 17, 483, 62, 528)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 62, 438, 17, 483)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 51, 302, 15, 392)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 15, 165, 15, 255)\par")
        ' Inside the VB literal, a doubled quote yields one quote character in the RTF text.
        ' Letters outside plain ASCII are written as \'hh bytes after a font switch and followed
        ' by \f0 to return to the code font.
        sb.AppendLine("  CIZ.DrawString(\cf4 ""D\f1\'d6\f0 NG\f1\'dc\f0 ""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 206, 524)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""KO\f2\'aa\f0 ULLU""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 206, 491)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 152, 528, 197, 483)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 197, 483, 152, 438)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 361, 440, 361, 530)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 3), 361, 509, 37, 37, 100, 71)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 3), 361, 425, 37, 37, 190, 64)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 3), 361, 418, 37, 37, 106, 64)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""G\f2\u304?\f0 R\f2\u304?\'aa\f0  (G)""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 204, 345)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""\f1\'c7\f0 IKI\f2\'aa\f0  (\f1\'c7\f0 )""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 204, 371)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""\f2\u304?\'aa\f0 LEM""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 204, 218)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 3), 158, 265, 74, 74, 112, 68)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 195, 302, 159, 392)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 195, 255, 195, 165)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 361, 205, 372, 203)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 361, 205, 397, 205)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 361, 205, 372, 207)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 3), 95, 30, 87, 87, 268, 184)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 3), 16, 30, 87, 87, 88, 184)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 59, 30, 139, 30)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 139, 117, 59, 117)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""DURMA""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 204, 89)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""BA\f2\'aa\f0 LAMA""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 204, 60)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 407, 139, 471, 75)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 404, 663, 404, 611)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""D\f2\u304?\f0 SKE""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 478, 461)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""KAYIT""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 478, 494)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 451, 530, 451, 440)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""YAZDIR""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 413, 651)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 3), 326, 388, 163, 163, 69, 22)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 3), 414, 509, 37, 37, 9, 71)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 3), 283, 224, 237, 237, 73, 16)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 3), 283, 420, 237, 237, 271, 16)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 3), 405, 424, 47, 47, 288, 55)\par")
        sb.AppendLine("  CIZ.DrawArc(\cf1 New\cf2  Pen(Color.Black, 3), 405, 410, 47, 47, 17, 55)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""AKI\f2\'aa\f0 ""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 478, 325)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""BA\f2\u286?\f0 LANTISI""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 478, 358)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""AKI\f2\'aa\f0 ""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 478, 197)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""Y\f1\'d6\f0 NLER\f2\u304?\f0 ""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 478, 230)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 406, 160, 406, 196)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 451, 205, 415, 205)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 406, 250, 406, 214)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 406, 250, 404, 239)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 406, 250, 408, 239)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 451, 205, 439, 207)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 451, 205, 439, 203)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 406, 160, 408, 172)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 406, 160, 404, 172)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""KARAR VERME""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 483, 100)\par")
        sb.AppendLine("  CIZ.DrawString(\cf4 ""KAR\f2\'aa\f0 ILA\f2\'aa\f0 TIRMA""\cf2 , \cf1 New\cf2  Font(\cf4 ""ARIAL""\cf2 , 20), Brushes.Red, 483, 67)\par")
        sb.AppendLine("  CIZ.DrawLine(\cf1 New\cf2  Pen(Color.Black, 3), 407, 12, 471, 75)\par")
        sb.AppendLine("  \cf1 Me\cf2 .Refresh()\par")
        sb.AppendLine("  PictureBox1.Image = RESIM\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        sb.AppendLine("\par")
        sb.AppendLine("\cf1 End\cf2  \cf1 Class\cf2\par")
        ' The final paragraph resets to automatic colour and font 3 at \fs29, which is 14.5 pt, so
        ' the text after the listing does not keep the code formatting.
        sb.AppendLine("\pard\cf0\f3\fs29\par")
        ' This closing brace ends the group opened at the start of the header; if the braces do
        ' not balance, assigning the string to Rtf throws ArgumentException.
        sb.AppendLine("}")
        sb.AppendLine("")
        ' KOD_GÖSTER_RTF is used through the VB default form instance, so repeated clicks reuse
        ' the same form object while it has not been disposed, replacing its text each time.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = sb.ToString
        ' With the 9.5 pt body text, a zoom of 1.8 shows the listing at roughly 17 pt; RichTextBox
        ' accepts only factors between 1/64 and 64.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.8
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' Stores this form's Name in the viewer's FORM_CALL member before showing it.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Show is modeless, so this handler returns at once and both forms stay usable.
        KOD_GÖSTER_RTF.Show()

    End Sub
End Class
