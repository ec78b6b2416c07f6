Partial Public Class OPT21
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the listing into the shared viewer and sets its display options before showing it. All
    ''' four assignments target the same KOD_GÖSTER_RTF object, so each click resets its content and
    ''' settings.
    ''' </summary>
    Private Sub KODGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODGÖSTERToolStripMenuItem.Click
        ' Setting Rtf throws unless KONU01 returns valid RTF markup.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        ' ZoomFactor 1.3 shows the text at 130% of the font size set in the RTF (\fs19 is in
        ' half-points, so 9.5 pt).
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.3
        ' Presets the save dialog's file name, so saving from the viewer proposes this name unless
        ' the user changes it.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "ÖRNEKLER.DOC"
        ' Passes this form's Name to the viewer. It is set on every click, so it names the most
        ' recent caller.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Filled before Show, so the viewer opens ready.
        KOD_GÖSTER_RTF.Show()
    End Sub

    ''' <summary>
    ''' Returns an RTF copy of this class for the viewer, in the pattern of the other forms' listings.
    ''' </summary>
    Function KONU01() As Object
        Dim KONU As String = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}}{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red0\green128\blue0;\red163\green21\blue21;}" &
        "\viewkind4\uc1\pard\cf3\highlight2\f0\fs19 "
        ' In the body text, \cf1 precedes keywords, \cf4 the class name and \cf6 string literals,
        ' and \cf3 switches back to black. Inside this VB literal a doubled quote gives one quote,
        ' \{ and \} print braces, \\ prints one backslash (the integer-division operator), and
        ' \par ends a line. In the first routine shown, 345 gives y = 345 \ 100 = 3, x = (345 -
        ' 300) \ 10 = 4 and z = 45 - 40 = 5, which index yuzler, onlar and birler.
        KONU &= "\cf1 Public\cf3  \cf1 Class\cf3  \cf4 OPT21\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  TextBox1_TextChanged(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs) \cf1 Handles\cf3  TextBox1.TextChanged\par " &
        "  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par " &
        "  TextBox2.Text = \cf6 """"\cf3\par " &
        "  \cf1 Dim\cf3  birler() \cf1 As\cf3  \cf1 String\cf3  = \cf1 New\cf3  \cf1 String\cf3 () \{\cf6 """"\cf3 , \cf6 ""B\u304?R""\cf3 , \cf6 ""\u304?K\u304?""\cf3 , \cf6 ""\u220?\u199?""\cf3 , \cf6 ""D\u214?RT""\cf3 , \cf6 ""BE\u350?""\cf3 , \cf6 ""ALTI""\cf3 , \cf6 ""YED\u304?""\cf3 , \cf6 ""SEK\u304?Z""\cf3 , \cf6 ""DOKUZ""\cf3 \}\par " &
        "  \cf1 Dim\cf3  onlar() \cf1 As\cf3  \cf1 String\cf3  = \cf1 New\cf3  \cf1 String\cf3 () \{\cf6 """"\cf3 , \cf6 ""ON""\cf3 , \cf6 ""Y\u304?RM\u304?""\cf3 , \cf6 ""OTUZ""\cf3 , \cf6 ""KIRK""\cf3 , \cf6 ""ELL\u304?""\cf3 , \cf6 ""ALTMI\u350?""\cf3 , \cf6 ""YETM\u304?\u350?""\cf3 , \cf6 ""SEKSEN""\cf3 , \cf6 ""DOKSAN""\cf3 \}\par " &
        "  \cf1 Dim\cf3  yuzler() \cf1 As\cf3  \cf1 String\cf3  = \cf1 New\cf3  \cf1 String\cf3 () \{\cf6 """"\cf3 , \cf6 ""Y\u220?Z""\cf3 , \cf6 ""\u304?K\u304?Y\u220?Z""\cf3 , \cf6 ""\u220?\u199?Y\u220?Z""\cf3 , \cf6 ""D\u214?RTY\u220?Z""\cf3 , \cf6 ""BE\u350?Y\u220?Z""\cf3 , \cf6 ""ALTIY\u220?Z""\cf3 , \cf6 ""YED\u304?Y\u220?Z""\cf3 , \cf6 ""SEK\u304?ZY\u220?Z""\cf3 , \cf6 ""DOKUZY\u220?Z""\cf3 \}\par " &
        "  \cf1 Dim\cf3  y, x, z \cf1 As\cf3  \cf1 Integer\cf3\par " &
        "  y = Val(TextBox1.Text) \\ 100\par " &
        "  x = (Val(TextBox1.Text) - y * 100) \\ 10\par " &
        "  z = (Val(TextBox1.Text) - y * 100) - x * 10\par " &
        "  TextBox2.Text = yuzler(y) & \cf6 "" ""\cf3  & onlar(x) & birler(z)\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs) \cf1 Handles\cf3  Button2.Click\par " &
        "  ListBox1.Items.Clear()\par " &
        "  ListBox2.Items.Clear()\par " &
        "\par " &
        "  \cf1 For\cf3  i = 2 \cf1 To\cf3  100\par " &
        "\par " &
        "   ListBox1.Items.Add(i)\par " &
        "  \cf1 Next\cf3\par " &
        "  \cf1 Dim\cf3  ilk \cf1 As\cf3  \cf1 Integer\cf3\par " &
        "  ilk = ListBox1.Items.Count - 1\par " &
        "  \cf1 For\cf3  y = 0 \cf1 To\cf3  ilk\par " &
        "   \cf1 Dim\cf3  a \cf1 As\cf3  \cf1 Double\cf3\par " &
        "   a = Val(ListBox1.Items.Item(y))\par " &
        "   \cf1 Dim\cf3  m \cf1 As\cf3  \cf1 Integer\cf3\par " &
        "   m = 1\par " &
        "   \cf1 Dim\cf3  j \cf1 As\cf3  \cf1 Double\cf3\par " &
        "   j = a - 1\par " &
        "   \cf1 For\cf3  k = j \cf1 To\cf3  2 \cf1 Step\cf3  -1\par " &
        "    \cf1 If\cf3  a \cf1 Mod\cf3  k = 0 \cf1 Then\cf3\par " &
        "     m = 0\par " &
        "     \cf1 Exit\cf3  \cf1 For\cf3\par " &
        "    \cf1 End\cf3  \cf1 If\cf3\par " &
        "   \cf1 Next\cf3\par " &
        "   \cf1 If\cf3  m = 1 \cf1 Then\cf3\par " &
        "    ListBox2.Items.Add(a)\par "
        ' The chunks are joined in order by &=, and the boundaries fall inside procedures, so only
        ' their concatenated sequence matters. The prime routine above keeps m = 1 only if no
        ' divisor from a - 1 down to 2 is found: for a = 9 the loop reaches k = 3, 9 Mod 3 = 0,
        ' and 9 is skipped. The square routine keeps a when a - Int(Sqrt(a))^2 is zero: 49 gives
        ' 49 - 49 = 0 and is listed, while 50 gives 1 and is not.
        KONU &= "   \cf1 End\cf3  \cf1 If\cf3\par " &
        "  \cf1 Next\cf3\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs) \cf1 Handles\cf3  Button3.Click\par " &
        "\par " &
        "  ListBox3.Items.Clear()\par " &
        "  ListBox4.Items.Clear()\par " &
        "  \cf1 For\cf3  i = 1 \cf1 To\cf3  100\par " &
        "   ListBox3.Items.Add(i)\par " &
        "\par " &
        "  \cf1 Next\cf3\par " &
        "\par " &
        "  \cf1 Dim\cf3  ilk \cf1 As\cf3  \cf1 Integer\cf3\par " &
        "  ilk = ListBox3.Items.Count - 1\par " &
        "  \cf1 For\cf3  j = 0 \cf1 To\cf3  ilk\par " &
        "   \cf1 Dim\cf3  a \cf1 As\cf3  \cf1 Double\cf3\par " &
        "   a = Val(ListBox3.Items.Item(j))\par " &
        "   \cf1 Dim\cf3  b \cf1 As\cf3  \cf1 Integer\cf3\par " &
        "   b = 0\par " &
        "   \cf1 Dim\cf3  sqr \cf1 As\cf3  \cf1 Double\cf3\par " &
        "   sqr = Int(Sqrt(a))\par " &
        "   \cf1 If\cf3  a - sqr ^ 2 = 0 \cf1 Then\cf3  b = 1\par " &
        "\par " &
        "   \cf1 If\cf3  b = 1 \cf1 Then\cf3\par " &
        "    ListBox4.Items.Add(a)\par " &
        "   \cf1 End\cf3  \cf1 If\cf3\par " &
        "  \cf1 Next\cf3\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button4_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs) \cf1 Handles\cf3  Button4.Click\par " &
        "  ListBox5.Items.Clear()\par " &
        "  \cf1 Dim\cf3  i \cf1 As\cf3  \cf1 Integer\cf3\par " &
        "  \cf1 For\cf3  i = 1 \cf1 To\cf3  20\par " &
        "   \cf1 If\cf3  i \cf1 Mod\cf3  2 = 0 \cf1 Then\cf3\par " &
        "\par " &
        "    ListBox5.Items.Add(i)\par " &
        "   \cf1 End\cf3  \cf1 If\cf3\par " &
        "\par " &
        "  \cf1 Next\cf3\par "
        ' The listed routine multiplies the ten even numbers 2..20 collected in ListBox5 and
        ' raises the product to 1 / Items.Count, which is their geometric mean. The next routine
        ' collects the odd numbers 1..17 in ListBox6 and lists each one's factorial in ListBox7:
        ' for a = 5 the inner loop computes 1*2*3*4*5 = 120.
        KONU &= "  \cf1 Dim\cf3  sonuc \cf1 As\cf3  \cf1 Double\cf3 , ilk \cf1 As\cf3  \cf1 Integer\cf3\par " &
        "  sonuc = 1\par " &
        "\par " &
        "  ilk = ListBox5.Items.Count - 1\par " &
        "  \cf1 For\cf3  k = 0 \cf1 To\cf3  ilk\par " &
        "\par " &
        "   sonuc = sonuc * Val(ListBox5.Items.Item(k))\par " &
        "\par " &
        "  \cf1 Next\cf3\par " &
        "  TextBox3.Text = sonuc ^ (1 / ListBox5.Items.Count)\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button5_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs) \cf1 Handles\cf3  Button5.Click\par " &
        "  ListBox6.Items.Clear()\par " &
        "\par " &
        "  \cf1 Dim\cf3  i \cf1 As\cf3  \cf1 Integer\cf3\par " &
        "  \cf1 For\cf3  i = 1 \cf1 To\cf3  18\par " &
        "   \cf1 If\cf3  i \cf1 Mod\cf3  2 = 1 \cf1 Then\cf3\par " &
        "    ListBox6.Items.Add(i)\par " &
        "\par " &
        "   \cf1 End\cf3  \cf1 If\cf3\par " &
        "\par " &
        "  \cf1 Next\cf3\par " &
        "  ListBox7.Items.Clear()\par " &
        "  \cf1 Dim\cf3  ilk \cf1 As\cf3  \cf1 Integer\cf3\par " &
        "  ilk = ListBox6.Items.Count - 1\par " &
        "  \cf1 For\cf3  y = 0 \cf1 To\cf3  ilk\par " &
        "   \cf1 Dim\cf3  a \cf1 As\cf3  \cf1 Integer\cf3\par " &
        "   a = Val(ListBox6.Items(y))\par " &
        "   \cf1 Dim\cf3  sonuc \cf1 As\cf3  \cf1 Double\cf3\par " &
        "   sonuc = 1\par " &
        "\par " &
        "   \cf1 For\cf3  x = 1 \cf1 To\cf3  a\par " &
        "\par " &
        "    sonuc = sonuc * x\par " &
        "   \cf1 Next\cf3\par " &
        "   ListBox7.Items.Add(sonuc)\par " &
        "\par " &
        "  \cf1 Next\cf3\par " &
        "\par "
        ' The Button6 listing is an exchange sort: for each i it swaps any later, smaller element
        ' into position i. Tracing {13, 15, 9, 17, 12}: i = 0 swaps in 9, giving {9, 15, 13, 17,
        ' 12}; i = 1 swaps in 13 and then 12, giving {9, 12, 15, 17, 13}; i = 2 gives {9, 12, 13,
        ' 17, 15}; i = 3 gives {9, 12, 13, 15, 17}. The Button7 listing applies the idea to a
        ' 1-based Collection.
        KONU &= " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button6_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs) \cf1 Handles\cf3  Button6.Click\par " &
        "  \cf1 Dim\cf3  i, j, Dizi(), ilk, gecici \cf1 As\cf3  \cf1 Integer\cf3\par " &
        "\par " &
        "  Dizi = \cf1 New\cf3  \cf1 Integer\cf3 () \{13, 15, 9, 17, 12\}\par " &
        "  ilk = UBound(Dizi) - 1\par " &
        "  \cf1 For\cf3  i = 0 \cf1 To\cf3  ilk\par " &
        "   j = i + 1\par " &
        "   \cf1 For\cf3  k = j \cf1 To\cf3  UBound(Dizi)\par " &
        "    \cf1 If\cf3  Dizi(k) < Dizi(i) \cf1 Then\cf3\par " &
        "     gecici = Dizi(i)\par " &
        "     Dizi(i) = Dizi(k)\par " &
        "     Dizi(k) = gecici\par " &
        "    \cf1 End\cf3  \cf1 If\cf3\par " &
        "\par " &
        "   \cf1 Next\cf3\par " &
        "\par " &
        "  \cf1 Next\cf3\par " &
        "  ListBox8.Items.Clear()\par " &
        "  \cf1 For\cf3  i = 0 \cf1 To\cf3  UBound(Dizi)\par " &
        "   ListBox8.Items.Add(Dizi(i))\par " &
        "\par " &
        "  \cf1 Next\cf3\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button7_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs) \cf1 Handles\cf3  Button7.Click\par " &
        "  \cf1 Dim\cf3  i, j \cf1 As\cf3  \cf1 Integer\cf3\par " &
        "  \cf1 Dim\cf3  Kolek \cf1 As\cf3  \cf1 New\cf3  Collection\par " &
        "  Kolek.Add(13)\par " &
        "  Kolek.Add(15)\par " &
        "  Kolek.Add(9)\par " &
        "  Kolek.Add(17)\par " &
        "  Kolek.Add(12)\par " &
        "  \cf1 For\cf3  i = 1 \cf1 To\cf3  Kolek.Count - 1\par " &
        "\par " &
        "   \cf1 For\cf3  k = i + 1 \cf1 To\cf3  Kolek.Count\par " &
        "\par " &
        "    \cf1 If\cf3  Kolek(k) < Kolek(i) \cf1 Then\cf3\par " &
        "\par "
        ' Kolek.Add(item, , i) inserts a copy of Kolek(k) before position i, which shifts the
        ' original to k + 1; that is why Remove(k + 1) follows. With 13, 15, 9, 17, 12 and i = 1,
        ' k = 3, inserting 9 gives 9, 13, 15, 9, 17, 12, and removing item 4 leaves 9, 13, 15, 17,
        ' 12. The Button8 listing doubles and subtracts one while the value is below 500: 2, 3, 5,
        ' 9, 17, 33, 65, 129, 257, and the next value, 513, ends the loop.
        KONU &= "     Kolek.Add(Kolek(k), , i)\par " &
        "\par " &
        "     Kolek.Remove(k + 1)\par " &
        "\par " &
        "    \cf1 End\cf3  \cf1 If\cf3\par " &
        "\par " &
        "   \cf1 Next\cf3\par " &
        "  \cf1 Next\cf3\par " &
        "  ListBox9.Items.Clear()\par " &
        "  \cf1 For\cf3  i = 1 \cf1 To\cf3  Kolek.Count\par " &
        "\par " &
        "   ListBox9.Items.Add(Kolek.Item(i))\par " &
        "\par " &
        "  \cf1 Next\cf3\par " &
        "\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button8_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs) \cf1 Handles\cf3  Button8.Click\par " &
        "\par " &
        "  \cf1 Dim\cf3  sonSayi \cf1 As\cf3  \cf1 Double\cf3\par " &
        "  sonSayi = 2\par " &
        "  ListBox10.Items.Clear()\par " &
        "  \cf1 While\cf3  sonSayi < 500\par " &
        "   ListBox10.Items.Add(sonSayi)\par " &
        "\par " &
        "   sonSayi = (sonSayi * 2) - 1\par " &
        "\par " &
        "  \cf1 End\cf3  \cf1 While\cf3\par " &
        "\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button9_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs) \cf1 Handles\cf3  Button9.Click\par " &
        "  \cf1 Dim\cf3  i \cf1 As\cf3  \cf1 Integer\cf3\par " &
        "  \cf1 Dim\cf3  sayac \cf1 As\cf3  \cf1 Single\cf3\par " &
        "  \cf1 Dim\cf3  toplam \cf1 As\cf3  \cf1 Single\cf3\par " &
        "  \cf1 For\cf3  i = 1 \cf1 To\cf3  100\par " &
        "\par " &
        "   \cf1 If\cf3  i \cf1 Mod\cf3  2 = 0 \cf1 Then\cf3\par " &
        "    sayac = sayac + 1\par " &
        "    toplam = toplam + i\par "
        ' The Button9 listing counts and sums the even numbers 1..100: there are 50 of them
        ' totalling 2550, so TextBox4 shows 51. The Button10 listing draws on an off-screen Bitmap
        ' the size of PictureBox1 and only then assigns it to Image; the rectangle and ellipse
        ' share the 160-pixel box at (20, 20), and the green lines are its diagonals. The Button12
        ' listing walks day by day between the two entered dates and lists each day for which
        ' Weekday, with Sunday as first day, returns 1.
        KONU &= "   \cf1 End\cf3  \cf1 If\cf3\par " &
        "  \cf1 Next\cf3\par " &
        "  TextBox4.Text = toplam / sayac\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button10_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs) \cf1 Handles\cf3  Button10.Click\par " &
        "  \cf1 Dim\cf3  pencere \cf1 As\cf3  \cf1 New\cf3  Bitmap(PictureBox1.Width, PictureBox1.Height)\par " &
        "  \cf1 Dim\cf3  palet \cf1 As\cf3  Graphics = Graphics.FromImage(pencere)\par " &
        "\par " &
        "  palet.DrawRectangle(\cf1 New\cf3  Pen(Color.Blue, 8), 20, 20, 160, 160)\par " &
        "  palet.DrawEllipse(\cf1 New\cf3  Pen(Color.Red, 8), 20, 20, 160, 160)\par " &
        "  palet.DrawLine(\cf1 New\cf3  Pen(Color.Green, 3), 20, 20, 20 + 160, 20 + 160)\par " &
        "  palet.DrawLine(\cf1 New\cf3  Pen(Color.Green, 3), 20 + 160, 20, 20, 20 + 160)\par " &
        "  palet.DrawString(\cf6 ""B.\u220?.""\cf3 , \cf1 New\cf3  Font(\cf6 ""Arial""\cf3 , 14), Brushes.Black, 80, 50)\par " &
        "  PictureBox1.Image = pencere\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  PictureBox1_MouseMove(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  MouseEventArgs) \cf1 Handles\cf3  PictureBox1.MouseMove\par " &
        "  Label13.Text = e.X & \cf6 ""/""\cf3  & e.Y\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Label14_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs)\par " &
        "  PictureBox1.Image = \cf1 Nothing\cf3\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button11_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs) \cf1 Handles\cf3  Button11.Click\par " &
        "  PictureBox1.Image = \cf1 Nothing\cf3\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button12_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs) \cf1 Handles\cf3  Button12.Click\par " &
        "  \cf1 Dim\cf3  tarih1, tarih2 \cf1 As\cf3  \cf1 Date\cf3\par " &
        "  tarih1 = InputBox(\cf6 ""\u304?LK TAR\u304?H\u304? G\u304?R\u304?N\u304?Z""\cf3 , \cf6 ""UYARI""\cf3 , \cf6 ""1/1/""\cf3  & Today.Year)\par " &
        "  tarih2 = InputBox(\cf6 ""SON TAR\u304?H\u304? G\u304?R\u304?N\u304?Z""\cf3 , \cf6 ""UYARI""\cf3 , \cf6 ""31/12/""\cf3  & Today.Year)\par " &
        "  ListBox11.Items.Clear()\par " &
        "  \cf1 While\cf3  tarih1 <= tarih2\par " &
        "   \cf1 If\cf3  Weekday(tarih1, FirstDayOfWeek.Sunday) = 1 \cf1 Then\cf3\par " &
        "    ListBox11.Items.Add(tarih1 & \cf6 ""----""\cf3  & Format(tarih1, \cf6 ""dddd""\cf3 ))\par " &
        "   \cf1 End\cf3  \cf1 If\cf3\par " &
        "   tarih1 = DateAdd(DateInterval.Day, 1, tarih1)\par " &
        "  \cf1 End\cf3  \cf1 While\cf3\par "
        ' The Button13 listing toggles Timer1 according to its current Enabled state and clears
        ' both boxes when stopping. While the timer runs, each Tick rewrites the date, the weekday
        ' name and an "hh:mm:ss" time. The TextBox7 KeyDown listing reacts only to Enter: it adds
        ' the typed text to ListBox12, re-sums every item from scratch and clears the box, so
        ' entering 4 and then 6 shows 4 and then 10.
        KONU &= " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button13_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs) \cf1 Handles\cf3  Button13.Click\par " &
        "  \cf1 Select\cf3  \cf1 Case\cf3  Timer1.Enabled\par " &
        "   \cf1 Case\cf3  \cf1 False\cf3\par " &
        "    Timer1.Enabled = \cf1 True\cf3\par " &
        "\par " &
        "   \cf1 Case\cf3  \cf1 True\cf3\par " &
        "\par " &
        "    Timer1.Enabled = \cf1 False\cf3\par " &
        "    TextBox5.Text = \cf6 """"\cf3\par " &
        "    TextBox6.Text = \cf6 """"\cf3\par " &
        "\par " &
        "  \cf1 End\cf3  \cf1 Select\cf3\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Timer1_Tick(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs) \cf1 Handles\cf3  Timer1.Tick\par " &
        "  TextBox5.Text = Today & \cf6 "" ""\cf3  & Format(Today, \cf6 ""dddd""\cf3 )\par " &
        "  TextBox6.Text = Format(Now, \cf6 ""hh:mm:ss""\cf3 )\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button15_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs) \cf1 Handles\cf3  Button15.Click\par " &
        "  TextBox7.Text = \cf6 """"\cf3\par " &
        "  TextBox8.Text = \cf6 """"\cf3\par " &
        "  ListBox12.Items.Clear()\par " &
        "  TextBox7.\cf1 Select\cf3 ()\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  TextBox7_KeyDown(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  KeyEventArgs) \cf1 Handles\cf3  TextBox7.KeyDown\par " &
        "  \cf1 If\cf3  e.KeyCode <> Keys.\cf1 Return\cf3  \cf1 Then\cf3  \cf1 Exit\cf3  \cf1 Sub\cf3\par " &
        "  ListBox12.Items.Add(TextBox7.Text)\par " &
        "  \cf1 Dim\cf3  toplam \cf1 As\cf3  \cf1 Double\cf3\par " &
        "  \cf1 For\cf3  \cf1 Each\cf3  r \cf1 In\cf3  ListBox12.Items\par " &
        "   toplam += r\par " &
        "  \cf1 Next\cf3\par " &
        "  TextBox8.Text = toplam\par " &
        "  TextBox7.Text = \cf6 """"\cf3\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button17_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs) \cf1 Handles\cf3  Button17.Click\par "
        ' The Button17 listing splits on single spaces, so "a b" gives two items and "a  b" gives
        ' three, the middle one empty. Button18 appends one tab-separated line to bilgi.txt per
        ' click. Button19 reads the file back line by line, splits each line on the tab into three
        ' boxes, and asks after each line whether to continue. The Button20 listing then limits
        ' the fraction to 15 digits and the base to the range 2..200 before converting.
        KONU &= "  \cf1 Dim\cf3  kumele() \cf1 As\cf3  \cf1 String\cf3 , kume \cf1 As\cf3  \cf1 String\cf3\par " &
        "  kume = TextBox9.Text\par " &
        "  kumele = Split(kume, \cf6 "" ""\cf3 )\par " &
        "  ListBox13.Items.Clear()\par " &
        "  \cf1 For\cf3  \cf1 Each\cf3  m \cf1 In\cf3  kumele\par " &
        "   ListBox13.Items.Add(m)\par " &
        "  \cf1 Next\cf3\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button18_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs) \cf1 Handles\cf3  Button18.Click\par " &
        "  FileOpen(1, \cf6 ""bilgi.txt""\cf3 , OpenMode.Append)\par " &
        "  PrintLine(1, TextBox10.Text & vbTab & TextBox11.Text & vbTab & TextBox12.Text)\par " &
        "  FileClose()\par " &
        "\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button19_Click(sender \cf1 As\cf3  System.\cf1 Object\cf3 , e \cf1 As\cf3  System.EventArgs) \cf1 Handles\cf3  Button19.Click\par " &
        "  \cf1 Dim\cf3  saydir \cf1 As\cf3  \cf1 Integer\cf3  = 0\par " &
        "  TextBox13.Text = \cf6 """"\cf3\par " &
        "  TextBox14.Text = \cf6 """"\cf3\par " &
        "  TextBox15.Text = \cf6 """"\cf3\par " &
        "  FileOpen(1, \cf6 ""bilgi.txt""\cf3 , OpenMode.Input)\par " &
        "  \cf1 Do\cf3  \cf1 While\cf3  \cf1 Not\cf3  EOF(1)\par " &
        "   \cf1 Dim\cf3  dizi() \cf1 As\cf3  \cf1 String\cf3  = Split(LineInput(1), vbTab)\par " &
        "   saydir += 1\par " &
        "   TextBox13.Text = dizi(0)\par " &
        "   TextBox14.Text = dizi(1)\par " &
        "   TextBox15.Text = dizi(2)\par " &
        "   \cf1 If\cf3  vbYes <> MsgBox(\cf6 ""SATIR ""\cf3  & saydir & \cf6 "" OKUNDU ""\cf3 , vbYesNo, \cf6 ""DEVAM EDECEK M\u304?S\u304?N\u304?Z?""\cf3 ) \cf1 Then\cf3  \cf1 Exit\cf3  \cf1 Do\cf3\par " &
        "  \cf1 Loop\cf3\par " &
        "  FileClose()\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button20_Click(sender \cf1 As\cf3  System.\cf1 Object\cf3 , e \cf1 As\cf3  System.EventArgs) \cf1 Handles\cf3  Button20.Click\par " &
        "  \cf1 Dim\cf3  say\u305? \cf1 As\cf3  \cf1 Long\cf3  = TextBox16.Text\par " &
        "  \cf1 Dim\cf3  taban \cf1 As\cf3  \cf1 Long\cf3  = TextBox18.Text\par " &
        "  TextBox19.Text = \cf6 """"\cf3\par " &
        "  TabControl1.\cf1 Select\cf3 ()\par " &
        "  \cf1 If\cf3  TextBox17.Text.Length > 15 \cf1 Then\cf3  MsgBox(\cf6 ""ONDALIK KISIM EN FAZLA 15 BASAMAKLI OLAB\u304?L\u304?R!""\cf3 , MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, \cf6 ""ONDALIK KISIM ""\cf3  & TextBox17.Text.Length & \cf6 "" BASAMAK!""\cf3 ) : \cf1 Exit\cf3  \cf1 Sub\cf3\par " &
        "  \cf1 If\cf3  taban <= 1 \cf1 Or\cf3  taban > 200 \cf1 Then\cf3  MsgBox(\cf6 ""SAYI TABANI YANLI\u350?!""\cf3 , MsgBoxStyle.Critical) : \cf1 Exit\cf3  \cf1 Sub\cf3\par "
        ' The Button20 listing converts the whole part by repeated Mod and \ taban, turning
        ' remainders of 10 or more into letters with Chr(55 + i), so 10 becomes A. For 255 in base
        ' 16, 255 Mod 16 = 15 gives F; 255 \ 16 = 15 is below the base and gives F; the reversed
        ' digits read FF. The fraction digits are divided by 10 to the power of their count and
        ' peeled off by powers of the base: "5" in base 2 is 0.5, which is one digit 1, so 255
        ' with fraction 5 shows 11111111,1.
        KONU &= "  \cf1 Dim\cf3  sonu\u231? \cf1 As\cf3  \cf1 New\cf3  ArrayList\par " &
        "  \cf1 Dim\cf3  spt \cf1 As\cf3  \cf1 String\cf3\par " &
        "  \cf1 While\cf3  say\u305? >= taban\par " &
        "   spt = say\u305? \cf1 Mod\cf3  taban\par " &
        "\par " &
        "   \cf1 For\cf3  i = 10 \cf1 To\cf3  taban\par " &
        "    \cf1 If\cf3  spt = Trim(i) \cf1 Then\cf3\par " &
        "     spt = Chr(55 + i)\par " &
        "    \cf1 End\cf3  \cf1 If\cf3\par " &
        "   \cf1 Next\cf3\par " &
        "   sonu\u231?.Add(spt)\par " &
        "   say\u305? \\= taban\par " &
        "  \cf1 End\cf3  \cf1 While\cf3\par " &
        "  spt = say\u305?\par " &
        "  \cf1 For\cf3  i = 10 \cf1 To\cf3  taban\par " &
        "   \cf1 If\cf3  spt = Trim(i) \cf1 Then\cf3\par " &
        "    spt = Chr(55 + i)\par " &
        "   \cf1 End\cf3  \cf1 If\cf3\par " &
        "  \cf1 Next\cf3\par " &
        "  sonu\u231?.Add(spt)\par " &
        "  \cf1 Dim\cf3  dizi() \cf1 As\cf3  \cf1 Object\cf3  = sonu\u231?.ToArray\par " &
        "  Array.Reverse(dizi)\par " &
        "  TextBox19.Text = Join(dizi, \cf6 """"\cf3 )\par " &
        "\par " &
        "  \cf1 Dim\cf3  sayi \cf1 As\cf3  \cf1 String\cf3  = TextBox17.Text\par " &
        "\par " &
        "  \cf1 If\cf3  sayi.Length < 1 \cf1 Then\cf3  \cf1 Exit\cf3  \cf1 Sub\cf3\par " &
        "  \cf1 Dim\cf3  dy \cf1 As\cf3  \cf1 Decimal\cf3  = sayi / (10 ^ (sayi.Length))\par " &
        "  \cf1 Dim\cf3  sonuc2 \cf1 As\cf3  \cf1 New\cf3  ArrayList\par " &
        "  \cf1 Dim\cf3  c \cf1 As\cf3  \cf1 Integer\cf3  = -1\par " &
        "  \cf1 Do\cf3  \cf1 While\cf3  dy > 0.0000000000000001 \cf1 And\cf3  c > -24\par " &
        "   \cf1 Dim\cf3  kuvvet \cf1 As\cf3  \cf1 Decimal\cf3  = taban ^ c\par " &
        "   \cf1 Dim\cf3  ints \cf1 As\cf3  \cf1 Integer\cf3  = Int(dy / kuvvet)\par " &
        "   dy -= ints * kuvvet\par " &
        "   \cf1 If\cf3  ints <= 9 \cf1 Then\cf3  sonuc2.Add(ints.ToString)\par " &
        "   \cf1 If\cf3  ints >= 10 \cf1 Then\cf3  sonuc2.Add(Chr(55 + ints))\par " &
        "   c -= 1\par " &
        "  \cf1 Loop\cf3\par " &
        "  TextBox19.Text += \cf6 "",""\cf3  & Join(sonuc2.ToArray, \cf6 """"\cf3 )\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par "
        ' The Button21 listing reverses the whole-part text so the first character processed is
        ' the lowest digit, with weight taban ^ 0. Non-numeric characters map through Asc(c) - 55,
        ' the inverse of Chr(55 + n): "FF" in base 16 gives 15 * 1 + 15 * 16 = 255. A digit value
        ' at or above the base stops the routine with an error text instead of a number.
        KONU &= "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button21_Click(sender \cf1 As\cf3  System.\cf1 Object\cf3 , e \cf1 As\cf3  System.EventArgs) \cf1 Handles\cf3  Button21.Click\par " &
        "  TextBox33.Text = \cf6 """"\cf3\par " &
        "  TabControl1.\cf1 Select\cf3 ()\par " &
        "  \cf1 If\cf3  TextBox31.Text.Length > 15 \cf1 Then\cf3  MsgBox(\cf6 ""ONDALIK KISIM EN FAZLA 15 BASAMAKLI OLAB\u304?L\u304?R!""\cf3 , MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, \cf6 ""ONDALIK KISIM ""\cf3  & TextBox31.Text.Length & \cf6 "" BASAMAK!""\cf3 ) : \cf1 Exit\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        "  \cf1 Dim\cf3  say\u305? \cf1 As\cf3  \cf1 String\cf3  = StrReverse(TextBox30.Text)\par " &
        "  \cf1 Dim\cf3  taban \cf1 As\cf3  \cf1 Long\cf3  = TextBox32.Text\par " &
        "  \cf1 Dim\cf3  spt \cf1 As\cf3  \cf1 Long\cf3\par " &
        "  \cf1 Dim\cf3  top \cf1 As\cf3  \cf1 Long\cf3\par " &
        "  \cf1 Dim\cf3  us \cf1 As\cf3  \cf1 Long\cf3\par " &
        "  \cf1 For\cf3  \cf1 Each\cf3  c \cf1 In\cf3  say\u305?\par " &
        "   \cf1 If\cf3  IsNumeric(c) \cf1 Then\cf3\par " &
        "    spt = Val(c)\par " &
        "   \cf1 Else\cf3\par " &
        "    spt = Asc(c) - 55\par " &
        "   \cf1 End\cf3  \cf1 If\cf3\par " &
        "   \cf1 If\cf3  spt >= taban \cf1 Then\cf3\par " &
        "    TextBox33.Text = (\cf6 ""SAYI TABANI YANLI\u350?!""\cf3 )\par " &
        "    \cf1 Exit\cf3  \cf1 Sub\cf3\par " &
        "   \cf1 End\cf3  \cf1 If\cf3\par " &
        "   top += spt * (taban ^ us)\par " &
        "   us += 1\par " &
        "  \cf1 Next\cf3\par " &
        "  TextBox33.Text = top\par " &
        "\par " &
        "  \cf1 Dim\cf3  sayi \cf1 As\cf3  \cf1 String\cf3  = TextBox31.Text\par " &
        "  \cf1 Dim\cf3  dcml \cf1 As\cf3  \cf1 Double\cf3  = 0\par " &
        "  us = -1\par " &
        "  \cf1 For\cf3  \cf1 Each\cf3  c \cf1 In\cf3  sayi\par " &
        "   \cf1 If\cf3  IsNumeric(c) \cf1 Then\cf3\par " &
        "    spt = Val(c)\par " &
        "   \cf1 Else\cf3\par " &
        "    spt = Asc(c) - 55\par " &
        "   \cf1 End\cf3  \cf1 If\cf3\par " &
        "   \cf1 If\cf3  spt >= taban \cf1 Then\cf3\par " &
        "    TextBox33.Text = (\cf6 ""SAYI TABANI YANLI\u350?!""\cf3 )\par " &
        "    \cf1 Exit\cf3  \cf1 Sub\cf3\par " &
        "   \cf1 End\cf3  \cf1 If\cf3\par " &
        "   dcml += spt * (taban ^ us)\par "
        ' The fraction weights start at taban ^ -1, so "8" in base 16 gives 0.5. Splitting the
        ' Double on a comma finds the fraction only when the current culture writes it as 0,5, and
        ' then the output reads 255,5. Button22 multiplies 2..sayi into a Long, so 5 gives 120;
        ' faktoriyel_bul reaches the same value recursively and returns 1 at rakam = 0.
        KONU &= "   us -= 1\par " &
        "  \cf1 Next\cf3\par " &
        "\par " &
        "  \cf1 Dim\cf3  kesir() \cf1 As\cf3  \cf1 String\cf3  = Split(dcml, \cf6 "",""\cf3 )\par " &
        "  \cf1 If\cf3  kesir.Length > 1 \cf1 Then\cf3\par " &
        "   TextBox33.Text = top & \cf6 "",""\cf3  & kesir(1)\par " &
        "  \cf1 End\cf3  \cf1 If\cf3\par " &
        "  TabControl1.\cf1 Select\cf3 ()\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button22_Click(sender \cf1 As\cf3  System.\cf1 Object\cf3 , e \cf1 As\cf3  System.EventArgs) \cf1 Handles\cf3  Button22.Click\par " &
        "  \cf1 Dim\cf3  sayi \cf1 As\cf3  \cf1 Integer\cf3  = TextBox20.Text\par " &
        "  \cf1 Dim\cf3  sonuc \cf1 As\cf3  \cf1 Long\cf3  = 1\par " &
        "  \cf1 For\cf3  i = 2 \cf1 To\cf3  sayi\par " &
        "   sonuc *= i\par " &
        "  \cf1 Next\cf3\par " &
        "  TextBox21.Text = sonuc.ToString\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Function\cf3  faktoriyel_bul(\cf1 ByVal\cf3  rakam \cf1 As\cf3  \cf1 Integer\cf3 ) \cf1 As\cf3  \cf1 Long\cf3\par " &
        "  \cf1 If\cf3  rakam = 0 \cf1 Then\cf3  \cf1 Return\cf3  1\par " &
        "  \cf1 Dim\cf3  b = \cf1 CDbl\cf3 (faktoriyel_bul(rakam - 1))\par " &
        "  \cf1 Dim\cf3  y = b * rakam\par " &
        "  \cf1 Return\cf3  y\par " &
        " \cf1 End\cf3  \cf1 Function\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  Button23_Click(sender \cf1 As\cf3  System.\cf1 Object\cf3 , e \cf1 As\cf3  System.EventArgs) \cf1 Handles\cf3  Button23.Click\par " &
        "  \cf1 Dim\cf3  sayi \cf1 As\cf3  \cf1 Integer\cf3  = TextBox20.Text\par " &
        "  MsgBox(faktoriyel_bul(sayi))\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        " \cf1 Private\cf3  \cf1 Sub\cf3  KODG\u214?STERToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  EventArgs) \cf1 Handles\cf3  KODG\u214?STERToolStripMenuItem.Click\par " &
        "  KOD_G\u214?STER_RTF.RichTextBox1.ZoomFactor = 1.3\par " &
        "  KOD_G\u214?STER_RTF.SaveFileDialog1.FileName = \cf6 ""\u214?RNEKLER.DOC""\cf3\par " &
        "  KOD_G\u214?STER_RTF.FORM_CALL = \cf1 Me\cf3 .Name\par " &
        "  KOD_G\u214?STER_RTF.Show()\par " &
        " \cf1 End\cf3  \cf1 Sub\cf3\par " &
        "\par " &
        "\cf1 End\cf3  \cf1 Class\cf3\par "
        ' The final brace closes the group opened by {\rtf1 in the header, so every chunk appended
        ' above sits inside one RTF document. Edits to the listing must keep braces balanced and
        ' write literal braces as \{ and \}.
        Return KONU & "}"
    End Function

End Class
