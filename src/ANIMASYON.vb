''' <summary>
''' Draws two poses of a stick figure into bitmaps when the form loads and keeps them in a shared
''' collection, which a timer then reads to animate a picture box. The Load handler must run before
''' the animation can work, because the Tick handler does nothing while the collection is empty. On
''' each tick the timer swaps the displayed frame and slides the box 50 pixels, reversing direction
''' at fixed horizontal bounds. A button sends a colour-coded RTF listing of the drawing and timer
''' code to the KOD_GÖSTER_RTF form and shows it there.
''' </summary>
Public Class ANIMASYON
    ''' <summary>
    ''' Collection indices start at 1, so the first pose sits at index 1 and the second at index 2,
    ''' which is exactly the range the Tick handler reads.
    ''' </summary>
    Dim KARELER As New Collection
    ''' <summary>
    ''' Runs on this form's own Load event despite its name, so both frames exist before any tick
    ''' can show them.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ilk kareyi oluştur
        Dim RESIM1 As New Bitmap(300, 400)
        ' Everything drawn through this Graphics lands in the bitmap's pixels; untouched pixels of
        ' a new 300x400 bitmap stay transparent, so only the black 2-pixel strokes show over the
        ' picture box.
        Dim CIZ As Graphics = Graphics.FromImage(RESIM1)
        CIZ.DrawLine(New Pen(Color.Black, 2), 193, 225, 191, 243) ' kol
        CIZ.DrawLine(New Pen(Color.Black, 2), 193, 225, 213, 227) ' kol 
        CIZ.DrawLine(New Pen(Color.Black, 2), 179, 204, 193, 225) ' kol
        CIZ.DrawLine(New Pen(Color.Black, 2), 17, 312, 59, 312) ' taban 
        CIZ.DrawLine(New Pen(Color.Black, 2), 126, 204, 179, 204) ' TOP GÖVDE
        CIZ.DrawLine(New Pen(Color.Black, 2), 59, 184, 60, 166) ' BILEK
        CIZ.DrawLine(New Pen(Color.Black, 2), 59, 184, 39, 182) ' BILEK
        CIZ.DrawLine(New Pen(Color.Black, 2), 73, 204, 59, 184) ' KOL
        CIZ.DrawLine(New Pen(Color.Black, 2), 126, 204, 73, 204) ' TOP GÖVDE
        ' DrawArc takes a bounding box and then a start angle and sweep in degrees, measured
        ' clockwise; here the arc starts at 256° and sweeps 104°, ending at 360°.
        CIZ.DrawArc(New Pen(Color.Black, 2), 119, 115, 24, 24, 256, 104) ' ÇENE
        CIZ.DrawArc(New Pen(Color.Black, 2), 99, 115, 29, 29, 190, 102) ' ÇENE
        CIZ.DrawArc(New Pen(Color.Black, 2), 92, 81, 71, 71, 37, 102) ' SAÇ
        CIZ.DrawEllipse(New Pen(Color.Black, 2), 127, 93, 34, 34) ' GÖZ
        CIZ.DrawEllipse(New Pen(Color.Black, 2), 86, 93, 34, 34) ' GÖZ 
        CIZ.DrawLine(New Pen(Color.Black, 2), 156, 312, 199, 312) 'taban   
        CIZ.DrawLine(New Pen(Color.Black, 2), 126, 241, 59, 312) 'BACAK
        CIZ.DrawLine(New Pen(Color.Black, 2), 126, 241, 199, 312) ' BACAK
        CIZ.DrawLine(New Pen(Color.Black, 2), 126, 168, 126, 241) ' GÖVDE 
        CIZ.DrawEllipse(New Pen(Color.Black, 2), 72, 65, 104, 104) ' KAFA

        ' Stored as frame 1.
        KARELER.Add(RESIM1)
        'ikinci kareyi oluştur
        Dim RESIM2 As New Bitmap(300, 400)
        ' The same variable is pointed at the second bitmap, so every draw call below goes into
        ' frame 2 and no longer touches frame 1.
        CIZ = Graphics.FromImage(RESIM2)
        ' The second pose mirrors the first: the feet move from 17–59 and 156–199 to 59–102 and
        ' 199–241, and the hands swap heights, with the right wrist at y 184 instead of 225 and
        ' the left at y 225 instead of 184.
        CIZ.DrawLine(New Pen(Color.Black, 2), 59, 312, 102, 312) ' taban  
        CIZ.DrawLine(New Pen(Color.Black, 2), 199, 312, 241, 312) 'taban   
        CIZ.DrawLine(New Pen(Color.Black, 2), 126, 241, 59, 312) ' bacak
        CIZ.DrawLine(New Pen(Color.Black, 2), 126, 241, 199, 312) ' bacak 
        CIZ.DrawLine(New Pen(Color.Black, 2), 193, 184, 191, 166) ' bilek
        CIZ.DrawLine(New Pen(Color.Black, 2), 193, 184, 213, 182) ' bilek 
        CIZ.DrawLine(New Pen(Color.Black, 2), 179, 204, 193, 184)
        CIZ.DrawLine(New Pen(Color.Black, 2), 126, 204, 179, 204) ' top gövde
        CIZ.DrawLine(New Pen(Color.Black, 2), 59, 225, 60, 243) ' bilek
        CIZ.DrawLine(New Pen(Color.Black, 2), 59, 225, 39, 227) ' bilek
        CIZ.DrawLine(New Pen(Color.Black, 2), 73, 204, 59, 225) ' kol
        CIZ.DrawLine(New Pen(Color.Black, 2), 126, 204, 73, 204) ' top gövde
        ' A 9° sweep draws only a tiny stroke, unlike the other arcs of about 100°.
        CIZ.DrawArc(New Pen(Color.Black, 2), 117, 85, 23, 23, 147, 9) ' çene
        CIZ.DrawArc(New Pen(Color.Black, 2), 117, 85, 23, 23, 348, 105) ' çene
        CIZ.DrawArc(New Pen(Color.Black, 2), 72, 84, 27, 27, 341, 107) ' çene
        CIZ.DrawArc(New Pen(Color.Black, 2), 102, 137, 62, 62, 207, 99) ' sac
        CIZ.DrawEllipse(New Pen(Color.Black, 2), 127, 93, 34, 34) ' göz
        CIZ.DrawEllipse(New Pen(Color.Black, 2), 86, 93, 34, 34) ' göz 
        CIZ.DrawLine(New Pen(Color.Black, 2), 126, 168, 126, 241) ' gövde 
        CIZ.DrawEllipse(New Pen(Color.Black, 2), 72, 65, 104, 104) ' kafa
        ' Stored as frame 2, giving the two-frame cycle the timer expects.
        KARELER.Add(RESIM2)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Guards against ticks that arrive before Load has filled the collection, since reading
        ' index 1 or 2 of an empty Collection throws.
        If KARELER.Count < 1 Then Exit Sub
        ' Static keeps R and YON between ticks; their initial values apply only on the first call,
        ' and both are declared without a type.
        Static R = 1
        Static YON = 50

        ' Toggles between 1 and 2: R=1 gives 1 Mod 2 + 1 = 2, and R=2 gives 0 + 1 = 1, so the
        ' first tick shows frame 2.
        R = R Mod 2 + 1
        ' The Collection returns Object, so the item is cast to Image before it is assigned.
        PictureBox1.Image = CType(KARELER(R), Image)
        ' Each tick moves the box 50 pixels in the current direction.
        PictureBox1.Left += YON
        ' The bounds are checked after the move, so the box can overshoot: from Left 480 it steps
        ' to 530, YON becomes -50, and the next tick brings it back to 480. At the low end, 80
        ' steps to 30 and YON flips to +50.
        If PictureBox1.Left > 500 Then YON *= -1
        If PictureBox1.Left < 50 Then YON *= -1
    End Sub


    ''' <summary>
    ''' Builds the RTF document shown by the button: colour 1 (blue) marks keywords, colour 4 marks
    ''' type names, colour 3 marks plain text, and each \par ends a listed line. The listing is
    ''' typed by hand, so edits to Load or Tick are not carried into it; it already leaves out the
    ''' Count guard and the CType cast.
    ''' </summary>
    Function KONU01()
        ' The pieces are joined with & and line continuations into one string, so a missing quote
        ' or brace breaks the RTF as a whole.
        Dim SUT0 As String = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;}\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 ANIMASYON\cf3\par " & _
 " \cf1 Dim\cf3  KARELER \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3\par " & _
 " \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par " & _
 "  \cf1 Dim\cf3  RESIM1 \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (300, 400)\par " & _
 "  \cf1 Dim\cf3  CIZ \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM1)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 193, 225, 191, 243)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 193, 225, 213, 227)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 179, 204, 193, 225)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 17, 312, 59, 312)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 126, 204, 179, 204)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 59, 184, 60, 166)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 59, 184, 39, 182)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 73, 204, 59, 184)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 126, 204, 73, 204)\par " & _
 "  CIZ.DrawArc(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 119, 115, 24, 24, 256, 104)\par " & _
 "  CIZ.DrawArc(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 99, 115, 29, 29, 190, 102)\par " & _
 "  CIZ.DrawArc(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 92, 81, 71, 71, 37, 102)\par " & _
 "  CIZ.DrawEllipse(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 127, 93, 34, 34)\par " & _
 "  CIZ.DrawEllipse(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 86, 93, 34, 34)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 156, 312, 199, 312)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 126, 241, 59, 312)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 126, 241, 199, 312)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 126, 168, 126, 241)\par " & _
 "  CIZ.DrawEllipse(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 72, 65, 104, 104)\par " & _
 "  KARELER.Add(RESIM1)\par " & _
 "\par " & _
 "  \cf1 Dim\cf3  RESIM2 \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (300, 400)\par " & _
 "  CIZ = \cf4 Graphics\cf3 .FromImage(RESIM2)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 59, 312, 102, 312)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 199, 312, 241, 312)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 126, 241, 59, 312)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 126, 241, 199, 312)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 193, 184, 191, 166)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 193, 184, 213, 182)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 179, 204, 193, 184)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 126, 204, 179, 204)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 59, 225, 60, 243)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 59, 225, 39, 227)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 73, 204, 59, 225)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 126, 204, 73, 204)\par " & _
 "  CIZ.DrawArc(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 117, 85, 23, 23, 147, 9)\par " & _
 "  CIZ.DrawArc(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 117, 85, 23, 23, 348, 105)\par " & _
 "  CIZ.DrawArc(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 72, 84, 27, 27, 341, 107)\par " & _
 "  CIZ.DrawArc(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 102, 137, 62, 62, 207, 99)\par " & _
 "  CIZ.DrawEllipse(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 127, 93, 34, 34)\par " & _
 "  CIZ.DrawEllipse(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 86, 93, 34, 34)\par " & _
 "  CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 126, 168, 126, 241)\par " & _
 "  CIZ.DrawEllipse(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, 2), 72, 65, 104, 104)\par " & _
 "  KARELER.Add(RESIM2)\par " & _
 " \cf1 End\cf3  \cf1 Sub\cf3\par " & _
 "\par " & _
 " \cf1 Private\cf3  \cf1 Sub\cf3  Timer1_Tick(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Timer1.Tick\par " & _
 "  \cf1 Static\cf3  R = 1\par " & _
 "  \cf1 Static\cf3  YON = 50\par " & _
 "  R = R \cf1 Mod\cf3  2 + 1\par " & _
 "  PictureBox1.Image = KARELER(R)\par " & _
 "  PictureBox1.Left += YON\par " & _
 "  \cf1 If\cf3  PictureBox1.Left > 500 \cf1 Then\cf3  YON *= -1\par " & _
 "  \cf1 If\cf3  PictureBox1.Left < 50 \cf1 Then\cf3  YON *= -1\par " & _
 " \cf1 End\cf3  \cf1 Sub\cf3\par " & _
 "\par " & _
 "\cf1 End\cf3  \cf1 Class\cf3\par " & _
 "\pard\cf0\highlight0\f1\fs29\par }"
        ' No return type is declared, so the string comes back as Object and is converted when it
        ' is assigned to Rtf.
        Return SUT0
    End Function


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Assigning malformed RTF to the Rtf property raises an exception, so KONU01's braces and
        ' control words must stay balanced.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.5
        ' Only presets the name the save dialog offers; nothing is written here.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "ANIMASYON.DOC"
        ' Passes this form's Name to KOD_GÖSTER_RTF, which can use it to identify the calling
        ' form.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' The content, zoom and settings are applied before Show, so the form shows the listing as
        ' soon as it opens.
        KOD_GÖSTER_RTF.Show()
    End Sub

End Class
