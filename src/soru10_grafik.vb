''' <summary>
''' Plots one of six fixed functions (y = x, 2x, sin, cos, x², x² − 5) on a new bitmap when its
''' button is clicked, copies the current plot to the clipboard, and opens a second form with a
''' colour-coded listing of this class. Every plotting handler runs the same sequence: make a bitmap
''' the size of PictureBox1, move the origin to its centre and flip y, sample the function into a
''' Collection of (x, y) pairs, join consecutive pairs with black segments, draw two blue axes, then
''' give the bitmap to PictureBox1 and set Label1 to the formula. The only state shared between
''' handlers is PictureBox1.Image, which the copy handler reads. Handlers may run in any order,
''' because each one replaces the previous image outright.
''' </summary>
Public Class soru10_grafik

    ''' <summary>
    ''' Plots y = x. With a 400×300 box, XBOYUT is 20 and YBOYUT is 15, so X = −10 maps to (−200,
    ''' −150) and X = 10 maps to (200, 150). The line therefore runs exactly corner to corner,
    ''' because each unit is a twentieth of the box and the range spans 20 units. Its slope on
    ''' screen is Height/Width rather than 1, because x and y use different scales.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The bitmap is sized from PictureBox1 at click time, so resizing the box later does not
        ' rescale a plot already shown. A zero width or height makes the Bitmap constructor throw.
        Dim RESIM As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        ' The translate and y-flip set just below apply to every later draw call on this Graphics,
        ' so all coordinates that follow are relative to the bitmap centre.
        Dim Çİ As Graphics = Graphics.FromImage(RESIM)
        Çİ.Clear(Color.White)
        ' VB's / operator divides in floating point, so this pixels-per-unit factor keeps its
        ' fraction, e.g. 410 / 20 = 20.5.
        Dim XBOYUT = PictureBox1.Width / 20
        Dim YBOYUT = PictureBox1.Height / 20
        Çİ.TranslateTransform(PictureBox1.Width / 2, PictureBox1.Height / 2)
        ' GDI+ y grows downward, so scaling y by -1 makes positive Y appear above the centre (a
        ' RotateFlip of the finished bitmap does nothing under Mono once a Graphics was made on it).
        ' The axes are symmetric and come through unchanged, but any text drawn would come out
        ' mirrored.
        Çİ.ScaleTransform(1, -1)

        ' Holds one inner Collection per sample. Collections are 1-based, so item 1 is the x pixel
        ' and item 2 is the y pixel. DEBUG_COL_COL_PRINT reads data in this same shape.
        Dim NOKTALAR As New Collection
        Dim TEMP As Collection
        ' Takes 21 integer samples. A straight line would need only its two end points, but the
        ' loop has the same shape in every plotting handler.
        For X = -10 To 10
            TEMP = New Collection
            ' CSng stores Single values, so the late-bound DrawLine call below receives Single
            ' arguments and resolves to the Single overload at run time.
            TEMP.Add(CSng(X * XBOYUT))
            TEMP.Add(CSng(X * YBOYUT))
            NOKTALAR.Add(TEMP)
        Next

        ' Starting at 2 makes each segment join point R − 1 to point R, so 21 points give 20
        ' segments and fewer than two points draw nothing. NOKTALAR(R)(1) is resolved by late
        ' binding, because Collection items are typed Object.
        For R = 2 To NOKTALAR.Count
            Çİ.DrawLine(New Pen(Color.Black, 3), NOKTALAR(R - 1)(1), _
                         NOKTALAR(R - 1)(2), NOKTALAR(R)(1), NOKTALAR(R)(2))
        Next

        Çİ.DrawLine(New Pen(Color.Blue, 3), 0, 200, 0, -200)
        Çİ.DrawLine(New Pen(Color.Blue, 3), -200, 0, 200, 0)
        ' The blue axes drawn just above use fixed 200-pixel half-lengths in the transformed
        ' space, whatever the box size. On a box wider or taller than 400 pixels they stop short
        ' of the edges; on a smaller box they are clipped.
        PictureBox1.Image = RESIM
        ' The formula appears only on the label and is not drawn into the bitmap, so copying the
        ' image leaves it out.
        Label1.Text = "Y=X"
    End Sub

    ''' <summary>
    ''' Plots y = 2x with the same scales as Button1, so y reaches the top edge already at X = 5,
    ''' where 2·5·Height/20 = Height/2. On a 400×300 box that point is (100, 150). Samples with |X|
    ''' &gt; 5 lie outside the bitmap and GDI+ clips them, so only the middle half of the width
    ''' shows the line.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim RESIM As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim Çİ As Graphics = Graphics.FromImage(RESIM)
        Çİ.Clear(Color.White)
        Dim XBOYUT = PictureBox1.Width / 20
        Dim YBOYUT = PictureBox1.Height / 20
        Çİ.TranslateTransform(PictureBox1.Width / 2, PictureBox1.Height / 2)
        Çİ.ScaleTransform(1, -1)

        Dim NOKTALAR As New Collection
        Dim TEMP As Collection
        For X = -10 To 10
            TEMP = New Collection
            TEMP.Add(CSng(X * XBOYUT))
            ' Doubling y here is the only difference from the y = x handler.
            TEMP.Add(CSng(2 * X * YBOYUT))
            NOKTALAR.Add(TEMP)
        Next

        ' Same segment loop as above, which leaves 20 segments, about half of them clipped.
        For R = 2 To NOKTALAR.Count

            Çİ.DrawLine(New Pen(Color.Black, 3), NOKTALAR(R - 1)(1), _
                         NOKTALAR(R - 1)(2), NOKTALAR(R)(1), NOKTALAR(R)(2))
        Next

        Çİ.DrawLine(New Pen(Color.Blue, 3), 0, 200, 0, -200)
        Çİ.DrawLine(New Pen(Color.Blue, 3), -200, 0, 200, 0)
        PictureBox1.Image = RESIM
        ' Label text for this plot, shown beside the image.
        Label1.Text = "Y=2X"

    End Sub


    ''' <summary>
    ''' Writes each sample as "x|y", one line per inner collection, through Debug.Print, whose calls
    ''' are compiled only into builds that define DEBUG. C1 is untyped, so indexing is late-bound
    ''' and anything that is not a collection of two-item collections fails at run time.
    ''' </summary>
    Sub DEBUG_COL_COL_PRINT(ByVal C1)
        ' Counts from 1 because Collection is 1-based. An empty collection prints nothing.
        For R = 1 To C1.COUNT
            Debug.Print(C1(R)(1) & "|" & C1(R)(2))
        Next
    End Sub

    ''' <summary>
    ''' Plots sine with X in degrees from −360 to 360, which gives 721 samples. XBOYUT = Width/360
    ''' puts X = ±180 on the left and right edges, so samples beyond ±180 fall off the bitmap and
    ''' one full period is visible. YBOYUT = Height/2 lets amplitude 1 touch the top and bottom
    ''' edges. On a 360×300 box, X = 90 maps to (90, 150), the top edge.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim RESIM As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim Çİ As Graphics = Graphics.FromImage(RESIM)
        Çİ.Clear(Color.White)
        ' The horizontal scale divides by 360 even though the loop covers 720 degrees, so half the
        ' sampled range is drawn outside the picture.
        Dim XBOYUT = PictureBox1.Width / (180 * 2)
        Dim YBOYUT = PictureBox1.Height / 2
        Çİ.TranslateTransform(PictureBox1.Width / 2, PictureBox1.Height / 2)
        Çİ.ScaleTransform(1, -1)

        Dim NOKTALAR As New Collection
        Dim TEMP As Collection
        For X = -(2 * 180) To (2 * 180)
            TEMP = New Collection
            TEMP.Add(CSng(X * XBOYUT))
            ' Multiplying by PI/180 converts the degree counter to the radians Math.Sin expects.
            TEMP.Add(CSng(Math.Sin(X * Math.PI / 180) * YBOYUT))
            NOKTALAR.Add(TEMP)
        Next

        ' Joins 721 points with 720 short segments, so the curve looks smooth even though each
        ' piece is straight.
        For R = 2 To NOKTALAR.Count

            Çİ.DrawLine(New Pen(Color.Black, 3), NOKTALAR(R - 1)(1), _
                         NOKTALAR(R - 1)(2), NOKTALAR(R)(1), NOKTALAR(R)(2))
        Next

        Çİ.DrawLine(New Pen(Color.Blue, 3), 0, 200, 0, -200)
        Çİ.DrawLine(New Pen(Color.Blue, 3), -200, 0, 200, 0)
        PictureBox1.Image = RESIM

        Label1.Text = "Y=Sin(X)"

    End Sub

    ''' <summary>
    ''' Plots cosine with the same ranges and scales as the sine handler. Cos 0° = 1 puts the peak
    ''' at the top centre, and cos ±180° = −1 puts the curve at the bottom-left and bottom-right
    ''' corners.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim RESIM As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim Çİ As Graphics = Graphics.FromImage(RESIM)
        Çİ.Clear(Color.White)
        Dim XBOYUT = PictureBox1.Width / (180 * 2)
        Dim YBOYUT = PictureBox1.Height / 2
        Çİ.TranslateTransform(PictureBox1.Width / 2, PictureBox1.Height / 2)
        Çİ.ScaleTransform(1, -1)

        Dim NOKTALAR As New Collection
        Dim TEMP As Collection
        For X = -(2 * 180) To (2 * 180)
            TEMP = New Collection
            TEMP.Add(CSng(X * XBOYUT))
            ' Only the function differs from Button3. The degree-to-radian conversion is the same.
            TEMP.Add(CSng(Math.Cos(X * Math.PI / 180) * YBOYUT))
            NOKTALAR.Add(TEMP)
        Next

        For R = 2 To NOKTALAR.Count

            Çİ.DrawLine(New Pen(Color.Black, 3), NOKTALAR(R - 1)(1), _
                         NOKTALAR(R - 1)(2), NOKTALAR(R)(1), NOKTALAR(R)(2))
        Next

        Çİ.DrawLine(New Pen(Color.Blue, 3), 0, 200, 0, -200)
        Çİ.DrawLine(New Pen(Color.Blue, 3), -200, 0, 200, 0)
        PictureBox1.Image = RESIM
        Label1.Text = "Y=Cos(X)"

    End Sub

    ''' <summary>
    ''' Plots y = x². XBOYUT = Width/100 means X from −10 to 10 spans only the middle fifth of the
    ''' width (±Width/10). y = X²·Height/100 reaches the top edge when X² = 50, so only |X| ≤ 7
    ''' stays inside. On a 400×300 box, X = 7 maps to (28, 147), inside, and X = 8 maps to (32,
    ''' 192), past the 150 limit.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Dim RESIM As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim Çİ As Graphics = Graphics.FromImage(RESIM)
        Çİ.Clear(Color.White)
        Dim XBOYUT = PictureBox1.Width / 100
        Dim YBOYUT = PictureBox1.Height / 100
        Çİ.TranslateTransform(PictureBox1.Width / 2, PictureBox1.Height / 2)
        Çİ.ScaleTransform(1, -1)

        Dim NOKTALAR As New Collection
        Dim TEMP As Collection
        For X = -10 To 10
            TEMP = New Collection
            TEMP.Add(CSng(X * XBOYUT))
            ' The ^ operator works in Double, and CSng then narrows the result. The vertex sits at
            ' the origin.
            TEMP.Add(CSng(X ^ 2 * YBOYUT))
            NOKTALAR.Add(TEMP)
        Next

        For R = 2 To NOKTALAR.Count
            Çİ.DrawLine(New Pen(Color.Black, 3), NOKTALAR(R - 1)(1), _
                         NOKTALAR(R - 1)(2), NOKTALAR(R)(1), NOKTALAR(R)(2))
        Next

        Çİ.DrawLine(New Pen(Color.Blue, 3), 0, 200, 0, -200)
        Çİ.DrawLine(New Pen(Color.Blue, 3), -200, 0, 200, 0)
        PictureBox1.Image = RESIM
        Label1.Text = "Y=X^2"
    End Sub


    ''' <summary>
    ''' Plots y = x² − 5, the parabola moved down five units. At X = 0, y = −5·Height/100, which is
    ''' −15 pixels on a 300-high box. Points stay inside while X² − 5 ≤ 50, so |X| ≤ 7.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        Dim RESIM As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim Çİ As Graphics = Graphics.FromImage(RESIM)
        Çİ.Clear(Color.White)
        Dim XBOYUT = PictureBox1.Width / 100
        Dim YBOYUT = PictureBox1.Height / 100
        Çİ.TranslateTransform(PictureBox1.Width / 2, PictureBox1.Height / 2)
        Çİ.ScaleTransform(1, -1)

        Dim NOKTALAR As New Collection
        Dim TEMP As Collection
        For X = -10 To 10
            TEMP = New Collection
            TEMP.Add(CSng(X * XBOYUT))
            ' The real roots lie between samples: X = 2 gives −1 and X = 3 gives 4. The curve
            ' therefore crosses the x axis in the middle of the segment from 2 to 3, not at a
            ' sample.
            TEMP.Add(CSng((X ^ 2 - 5) * YBOYUT))
            NOKTALAR.Add(TEMP)
        Next

        For R = 2 To NOKTALAR.Count
            Çİ.DrawLine(New Pen(Color.Black, 3), NOKTALAR(R - 1)(1), _
                         NOKTALAR(R - 1)(2), NOKTALAR(R)(1), NOKTALAR(R)(2))
        Next

        Çİ.DrawLine(New Pen(Color.Blue, 3), 0, 200, 0, -200)
        Çİ.DrawLine(New Pen(Color.Blue, 3), -200, 0, 200, 0)
        PictureBox1.Image = RESIM
        Label1.Text = "Y=X^2-5"

    End Sub

    ''' <summary>
    ''' Copies the graph currently shown. The designer sets no image, so PictureBox1.Image stays
    ''' Nothing until one of Button1 to Button6 has run; till then there is nothing to copy.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If PictureBox1.Image Is Nothing Then Exit Sub
        ' Each plot is a fresh bitmap, so this copies the graph exactly as last drawn, with its
        ' axes but without the formula, which exists only on Label1.
        Clipboard.SetImage(PictureBox1.Image)
        ' Confirms the copy to the user. It runs only after SetImage has returned, so if that call
        ' throws, no message appears.
        MsgBox("Grafik hafızaya kopyalandı, Diğer programlara yapıştırılabilir....")
    End Sub

    ''' <summary>
    ''' Builds an RTF document as fixed text, one AppendLine per listed source line, loads it into
    ''' RichTextBox1 on KOD_GÖSTER_RTF and shows that form. The listing is literal strings, so
    ''' changes to the handlers above appear in it only if these strings are edited as well.
    ''' </summary>
    Private Sub KODUGÖSTERToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        ' Collects the whole RTF document, which is turned into one string when it is assigned to
        ' the rich text box.
        Dim RichTextBoxStringBuilder As New System.Text.StringBuilder()
        ' Opens the outermost RTF group, which the lone "}" near the end closes. It also declares
        ' the font table that the later \f0 to \f3 switches refer to. Keeping the braces balanced
        ' matters, because the Rtf setter rejects a malformed document.
        RichTextBoxStringBuilder.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' Defines the colour table that the \cfN control words index. Entry 0 is the empty slot
        ' before the first semicolon. The listing uses \cf1 for keywords, \cf4 for type names,
        ' \cf5 for string literals and \cf3 for all other text.
        RichTextBoxStringBuilder.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        ' Each listed source line ends with \par, which makes it one RTF paragraph. The newline
        ' that AppendLine adds is ignored by the RTF reader. \fs19 sets the font size in
        ' half-points.
        RichTextBoxStringBuilder.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 soru10_grafik\cf3\par")
        ' A bare \par reproduces a blank source line in the listing.
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click_1(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (PictureBox1.Width, PictureBox1.Height)\par")
        ' The escapes before Z switch to other fonts for non-ASCII characters and then return to
        ' \f0, so the rest of the line keeps the listing font. Any edit must keep each switch
        ' paired with the switch back.
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  \f1\'c7\f2\u304?\f0 Z \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM)\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.Clear(\cf4 Color\cf3 .White)\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  XBOYUT = PictureBox1.Width / 20\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  YBOYUT = PictureBox1.Height / 20\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.TranslateTransform(PictureBox1.Width / 2, PictureBox1.Height / 2)\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  NOKTALAR \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  TEMP \cf1 As\cf3  \cf4 Collection\cf3\par")
        ' Plain text inside these strings is shown verbatim. Only backslash sequences and braces
        ' are read as RTF, so a literal brace or backslash in listed code would need escaping.
        RichTextBoxStringBuilder.AppendLine("  \cf1 For\cf3  X = -10 \cf1 To\cf3  10\par")
        RichTextBoxStringBuilder.AppendLine("   TEMP = \cf1 New\cf3  \cf4 Collection\cf3\par")
        RichTextBoxStringBuilder.AppendLine("   TEMP.Add(\cf1 CSng\cf3 (X * XBOYUT))\par")
        RichTextBoxStringBuilder.AppendLine("   TEMP.Add(\cf1 CSng\cf3 (X * YBOYUT))\par")
        RichTextBoxStringBuilder.AppendLine("   NOKTALAR.Add(TEMP)\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Next\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 For\cf3  R = 2 \cf1 To\cf3  NOKTALAR.Count\par")
        RichTextBoxStringBuilder.AppendLine("   \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 3), NOKTALAR(R - 1)(1), _\par")
        RichTextBoxStringBuilder.AppendLine("                NOKTALAR(R - 1)(2), NOKTALAR(R)(1), NOKTALAR(R)(2))\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Next\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 3), 0, 200, 0, -200)\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 3), -200, 0, 200, 0)\par")
        RichTextBoxStringBuilder.AppendLine("  RESIM.RotateFlip(\cf4 RotateFlipType\cf3 .Rotate180FlipX)\par")
        RichTextBoxStringBuilder.AppendLine("  PictureBox1.Image = RESIM\par")
        ' The doubled quotes inside the VB literal become single quote characters in the RTF text,
        ' so the listing shows a string literal coloured with \cf5.
        RichTextBoxStringBuilder.AppendLine("  Label1.Text = \cf5 ""Y=X""\cf3\par")
        RichTextBoxStringBuilder.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (PictureBox1.Width, PictureBox1.Height)\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  \f1\'c7\f2\u304?\f0 Z \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM)\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.Clear(\cf4 Color\cf3 .White)\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  XBOYUT = PictureBox1.Width / 20\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  YBOYUT = PictureBox1.Height / 20\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.TranslateTransform(PictureBox1.Width / 2, PictureBox1.Height / 2)\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  NOKTALAR \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  TEMP \cf1 As\cf3  \cf4 Collection\cf3\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 For\cf3  X = -10 \cf1 To\cf3  10\par")
        RichTextBoxStringBuilder.AppendLine("   TEMP = \cf1 New\cf3  \cf4 Collection\cf3\par")
        RichTextBoxStringBuilder.AppendLine("   TEMP.Add(\cf1 CSng\cf3 (X * XBOYUT))\par")
        RichTextBoxStringBuilder.AppendLine("   TEMP.Add(\cf1 CSng\cf3 (2 * X * YBOYUT))\par")
        RichTextBoxStringBuilder.AppendLine("   NOKTALAR.Add(TEMP)\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Next\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 For\cf3  R = 2 \cf1 To\cf3  NOKTALAR.Count\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("   \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 3), NOKTALAR(R - 1)(1), _\par")
        RichTextBoxStringBuilder.AppendLine("                NOKTALAR(R - 1)(2), NOKTALAR(R)(1), NOKTALAR(R)(2))\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Next\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 3), 0, 200, 0, -200)\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 3), -200, 0, 200, 0)\par")
        RichTextBoxStringBuilder.AppendLine("  RESIM.RotateFlip(\cf4 RotateFlipType\cf3 .Rotate180FlipX)\par")
        RichTextBoxStringBuilder.AppendLine("  PictureBox1.Image = RESIM\par")
        RichTextBoxStringBuilder.AppendLine("  Label1.Text = \cf5 ""Y=2X""\cf3\par")
        RichTextBoxStringBuilder.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine(" \cf1 Sub\cf3  DEBUG_COL_COL_PRINT(\cf1 ByVal\cf3  C1)\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 For\cf3  R = 1 \cf1 To\cf3  C1.COUNT\par")
        RichTextBoxStringBuilder.AppendLine("   \cf4 Debug\cf3 .Print(C1(R)(1) & \cf5 ""|""\cf3  & C1(R)(2))\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Next\cf3\par")
        RichTextBoxStringBuilder.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (PictureBox1.Width, PictureBox1.Height)\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  \f1\'c7\f2\u304?\f0 Z \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM)\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.Clear(\cf4 Color\cf3 .White)\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  XBOYUT = PictureBox1.Width / 360\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  YBOYUT = PictureBox1.Height / 2\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.TranslateTransform(PictureBox1.Width / 2, PictureBox1.Height / 2)\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  NOKTALAR \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  TEMP \cf1 As\cf3  \cf4 Collection\cf3\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 For\cf3  X = -360 \cf1 To\cf3  360\par")
        RichTextBoxStringBuilder.AppendLine("   TEMP = \cf1 New\cf3  \cf4 Collection\cf3\par")
        RichTextBoxStringBuilder.AppendLine("   TEMP.Add(\cf1 CSng\cf3 (X * XBOYUT))\par")
        RichTextBoxStringBuilder.AppendLine("   TEMP.Add(\cf1 CSng\cf3 (\cf4 Math\cf3 .Sin(X * \cf4 Math\cf3 .PI / 180) * YBOYUT))\par")
        RichTextBoxStringBuilder.AppendLine("   NOKTALAR.Add(TEMP)\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Next\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 For\cf3  R = 2 \cf1 To\cf3  NOKTALAR.Count\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("   \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 3), NOKTALAR(R - 1)(1), _\par")
        RichTextBoxStringBuilder.AppendLine("                NOKTALAR(R - 1)(2), NOKTALAR(R)(1), NOKTALAR(R)(2))\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Next\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 3), 0, 200, 0, -200)\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 3), -200, 0, 200, 0)\par")
        RichTextBoxStringBuilder.AppendLine("  RESIM.RotateFlip(\cf4 RotateFlipType\cf3 .Rotate180FlipX)\par")
        RichTextBoxStringBuilder.AppendLine("  PictureBox1.Image = RESIM\par")
        RichTextBoxStringBuilder.AppendLine("  Label1.Text = \cf5 ""Y=Sin(X)""\cf3\par")
        RichTextBoxStringBuilder.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button4_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button4.Click\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (PictureBox1.Width, PictureBox1.Height)\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  \f1\'c7\f2\u304?\f0 Z \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM)\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.Clear(\cf4 Color\cf3 .White)\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  XBOYUT = PictureBox1.Width / 360\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  YBOYUT = PictureBox1.Height / 2\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.TranslateTransform(PictureBox1.Width / 2, PictureBox1.Height / 2)\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  NOKTALAR \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  TEMP \cf1 As\cf3  \cf4 Collection\cf3\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 For\cf3  X = -360 \cf1 To\cf3  360\par")
        RichTextBoxStringBuilder.AppendLine("   TEMP = \cf1 New\cf3  \cf4 Collection\cf3\par")
        RichTextBoxStringBuilder.AppendLine("   TEMP.Add(\cf1 CSng\cf3 (X * XBOYUT))\par")
        RichTextBoxStringBuilder.AppendLine("   TEMP.Add(\cf1 CSng\cf3 (\cf4 Math\cf3 .Cos(X * \cf4 Math\cf3 .PI / 180) * YBOYUT))\par")
        RichTextBoxStringBuilder.AppendLine("   NOKTALAR.Add(TEMP)\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Next\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 For\cf3  R = 2 \cf1 To\cf3  NOKTALAR.Count\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("   \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 3), NOKTALAR(R - 1)(1), _\par")
        RichTextBoxStringBuilder.AppendLine("                NOKTALAR(R - 1)(2), NOKTALAR(R)(1), NOKTALAR(R)(2))\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Next\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 3), 0, 200, 0, -200)\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 3), -200, 0, 200, 0)\par")
        RichTextBoxStringBuilder.AppendLine("  RESIM.RotateFlip(\cf4 RotateFlipType\cf3 .Rotate180FlipX)\par")
        RichTextBoxStringBuilder.AppendLine("  PictureBox1.Image = RESIM\par")
        RichTextBoxStringBuilder.AppendLine("  Label1.Text = \cf5 ""Y=Cos(X)""\cf3\par")
        RichTextBoxStringBuilder.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button5_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button5.Click\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (PictureBox1.Width, PictureBox1.Height)\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  \f1\'c7\f2\u304?\f0 Z \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM)\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.Clear(\cf4 Color\cf3 .White)\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  XBOYUT = PictureBox1.Width / 100\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  YBOYUT = PictureBox1.Height / 100\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.TranslateTransform(PictureBox1.Width / 2, PictureBox1.Height / 2)\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  NOKTALAR \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  TEMP \cf1 As\cf3  \cf4 Collection\cf3\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 For\cf3  X = -10 \cf1 To\cf3  10\par")
        RichTextBoxStringBuilder.AppendLine("   TEMP = \cf1 New\cf3  \cf4 Collection\cf3\par")
        RichTextBoxStringBuilder.AppendLine("   TEMP.Add(\cf1 CSng\cf3 (X * XBOYUT))\par")
        RichTextBoxStringBuilder.AppendLine("   TEMP.Add(\cf1 CSng\cf3 (X ^ 2 * YBOYUT))\par")
        RichTextBoxStringBuilder.AppendLine("   NOKTALAR.Add(TEMP)\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Next\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 For\cf3  R = 2 \cf1 To\cf3  NOKTALAR.Count\par")
        RichTextBoxStringBuilder.AppendLine("   \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 3), NOKTALAR(R - 1)(1), _\par")
        RichTextBoxStringBuilder.AppendLine("                NOKTALAR(R - 1)(2), NOKTALAR(R)(1), NOKTALAR(R)(2))\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Next\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 3), 0, 200, 0, -200)\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 3), -200, 0, 200, 0)\par")
        RichTextBoxStringBuilder.AppendLine("  RESIM.RotateFlip(\cf4 RotateFlipType\cf3 .Rotate180FlipX)\par")
        RichTextBoxStringBuilder.AppendLine("  PictureBox1.Image = RESIM\par")
        RichTextBoxStringBuilder.AppendLine("  Label1.Text = \cf5 ""Y=X^2""\cf3\par")
        RichTextBoxStringBuilder.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button6_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button6.Click\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (PictureBox1.Width, PictureBox1.Height)\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  \f1\'c7\f2\u304?\f0 Z \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM)\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.Clear(\cf4 Color\cf3 .White)\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  XBOYUT = PictureBox1.Width / 100\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  YBOYUT = PictureBox1.Height / 100\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.TranslateTransform(PictureBox1.Width / 2, PictureBox1.Height / 2)\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  NOKTALAR \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Dim\cf3  TEMP \cf1 As\cf3  \cf4 Collection\cf3\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 For\cf3  X = -10 \cf1 To\cf3  10\par")
        RichTextBoxStringBuilder.AppendLine("   TEMP = \cf1 New\cf3  \cf4 Collection\cf3\par")
        RichTextBoxStringBuilder.AppendLine("   TEMP.Add(\cf1 CSng\cf3 (X * XBOYUT))\par")
        RichTextBoxStringBuilder.AppendLine("   TEMP.Add(\cf1 CSng\cf3 ((X ^ 2 - 5) * YBOYUT))\par")
        RichTextBoxStringBuilder.AppendLine("   NOKTALAR.Add(TEMP)\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Next\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 For\cf3  R = 2 \cf1 To\cf3  NOKTALAR.Count\par")
        RichTextBoxStringBuilder.AppendLine("   \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 3), NOKTALAR(R - 1)(1), _\par")
        RichTextBoxStringBuilder.AppendLine("                NOKTALAR(R - 1)(2), NOKTALAR(R)(1), NOKTALAR(R)(2))\par")
        RichTextBoxStringBuilder.AppendLine("  \cf1 Next\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 3), 0, 200, 0, -200)\par")
        RichTextBoxStringBuilder.AppendLine("  \f1\'c7\f2\u304?\f0 Z.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Blue, 3), -200, 0, 200, 0)\par")
        RichTextBoxStringBuilder.AppendLine("  RESIM.RotateFlip(\cf4 RotateFlipType\cf3 .Rotate180FlipX)\par")
        RichTextBoxStringBuilder.AppendLine("  PictureBox1.Image = RESIM\par")
        RichTextBoxStringBuilder.AppendLine("  Label1.Text = \cf5 ""Y=X^2-5""\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        RichTextBoxStringBuilder.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button7_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button7.Click\par")
        RichTextBoxStringBuilder.AppendLine("  \cf4 Clipboard\cf3 .SetImage(PictureBox1.Image)\par")
        RichTextBoxStringBuilder.AppendLine("  MsgBox(\cf5 ""Grafik haf\f2\u305?\f0 zaya kopyaland\f2\u305?\f0 , Di\f2\u287?\f0 er programlara yap\f2\u305?\'ba\f0 t\f2\u305?\f0 r\f2\u305?\f0 labilir....""\cf3 )\par")
        RichTextBoxStringBuilder.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        RichTextBoxStringBuilder.AppendLine("\par")
        ' The last listed line closes the class in the displayed code.
        RichTextBoxStringBuilder.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' \pard resets paragraph formatting, and \cf0 and \highlight0 return colour and background
        ' to their defaults, so the trailing empty paragraph is not highlighted.
        RichTextBoxStringBuilder.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        ' Closes the group opened in the header. Without it the document is not well-formed RTF.
        RichTextBoxStringBuilder.AppendLine("}")
        RichTextBoxStringBuilder.AppendLine("")

        ' Assigning Rtf parses the whole string at once and replaces whatever text the box held
        ' before, so repeated clicks do not accumulate listings.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = RichTextBoxStringBuilder.ToString()
        ' Enlarges the displayed text without changing the font sizes stored in the RTF.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.6
        ' Presets the file name that the other form's save dialog will offer.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' Passes this form's Name to the other form through FORM_CALL before that form is shown.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Show is modeless, so this handler returns at once and the plotting form stays usable
        ' while the listing is open.
        KOD_GÖSTER_RTF.Show()
    End Sub


End Class
