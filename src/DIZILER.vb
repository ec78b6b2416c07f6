''' <summary>
''' Fills three controls with number sequences on button clicks and opens a color-formatted listing
''' in a separate viewer form. Each handler keeps its values in locals, so the buttons share no
''' state and can be clicked in any order. Each handler clears its target before refilling it, so
''' repeated clicks replace the contents rather than append to them. The 2x+1 and 3x-2 handlers ask
''' for a start value and a step count through two input boxes, and stop before touching their
''' control if either text is not an integer. The fourth handler builds an RTF string line by line
''' and hands it to the viewer form with a zoom level, a default save name and this form's Name,
''' then shows that form.
''' </summary>
Public Class DIZILER

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        REM fibonacci
        Dim s1 = 1

        Dim s2 = 1
        Dim s3
        ' Lists the two seeds and then ten sums, twelve items in all: 1, 1, 2, 3, 5, 8, 13, 21,
        ' 34, 55, 89, 144.
        ListBox1.Items.Clear()
        ListBox1.Items.Add(s1)
        ListBox1.Items.Add(s2)

        ' Each pass adds the newest term, then shifts the pair forward so s1 and s2 hold the last
        ' two terms. The shift order matters: assigning s2 first would lose the old s2 that s1
        ' needs.
        For l = 1 To 10
            s3 = s1 + s2
            ListBox1.Items.Add(s3)
            s1 = s2
            s2 = s3
        Next
    End Sub

    ''' <summary>
    ''' Lists a start value followed by S2 terms, each twice the previous plus one. With the
    ''' defaults 7 and 15 it gives 7, 15, 31, 63 and so on up to 262143, following 8·2^k − 1 after k
    ''' steps.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        REM 2X+1
        Dim S1 = InputBox("İLK SAYI", "SAYI GİRİNİZ", "7")
        ' Text from InputBox is parsed to Integer here, so non-numeric text, or the empty
        ' string returned on Cancel, ends the handler without changing the list.
        Dim S2 As Integer
        If Not Integer.TryParse(InputBox("AŞAMA SAYISI", "SAYI GİRİNİZ", "15"), S2) Then Return
        Dim SAYI As Integer
        ' The start value is parsed from text here, so bad input returns at this line,
        ' before the list is cleared.
        If Not Integer.TryParse(S1, SAYI) Then Return
        ListBox2.Items.Clear()
        ListBox2.Items.Add(SAYI)
        ' A step count of zero or less skips the loop and leaves only the start value. With start
        ' 7 the terms stay within Integer range through step 28, where 8·2^28 − 1 equals
        ' 2,147,483,647.
        For K = 1 To S2
            SAYI = SAYI * 2 + 1
            ListBox2.Items.Add(SAYI)
        Next
    End Sub

    ''' <summary>
    ''' Same flow as the 2x+1 handler, but each term is three times the previous minus two, written
    ''' as text into the grid's first column. From 7 the terms are 7, 19, 55, 163 and so on,
    ''' following 6·3^k + 1, so 15 steps end at 86093443. A start of 1 repeats 1 on every row, since
    ''' 1·3 − 2 = 1.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        REM 3X-2
        Dim S1 = InputBox("İLK SAYI", "SAYI GİRİNİZ", "7")
        ' Same input rules as the 2x+1 handler: non-numeric text or Cancel ends the handler
        ' before the grid is changed.
        Dim S2 As Integer
        If Not Integer.TryParse(InputBox("AŞAMA SAYISI", "SAYI GİRİNİZ", "15"), S2) Then Return
        Dim SAYI As Integer
        If Not Integer.TryParse(S1, SAYI) Then Return
        DataGridView1.Rows.Clear()
        ' Rows tall enough for the 15,75 pt text: Mono draws no text in a row lower than its font needs.
        DataGridView1.RowTemplate.Height = 29
        ' Added after the template height is set, so this row and the loop's rows get the 29
        ' height; a template change does not resize rows already in the grid.
        DataGridView1.Rows.Add(SAYI.ToString)
        For K = 1 To S2
            SAYI = SAYI * 3 - 2
            DataGridView1.Rows.Add(SAYI.ToString)
        Next
        ' Set after all rows exist, so the column widens to fit the longest number.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        ' The message box is modal, so the handler ends only after it is dismissed.
        MsgBox("HESAPLAMA TAMAMLANDI")
    End Sub

    ''' <summary>
    ''' Builds the RTF text with one AppendLine per listing line and passes it to the KOD_GÖSTER_RTF
    ''' form. The line breaks that AppendLine adds are only whitespace to an RTF reader, so visible
    ''' line breaks come from each \par alone.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Dim kodlar As New System.Text.StringBuilder
        ' Sets the ANSI code page that \'hh escapes are read through, and the font table. \f0 is
        ' the main font, while \f1, \f2 and \f3 carry other charset settings; the listing switches
        ' to them only around escaped characters and restores \f0 after each.
        kodlar.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset238 Cascadia Mono;}{\f2\fnil\fcharset0 Cascadia Mono;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' The leading semicolon leaves color entry 0 as the default, so \cf1 to \cf5 index the
        ' five RGB entries in order. The listing uses \cf1 for keywords, \cf2 for plain text, \cf3
        ' for class names, \cf4 for REM lines and \cf5 for string literals.
        kodlar.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red0\green128\blue0;\red163\green21\blue21;}")
        kodlar.AppendLine("\viewkind4\uc1\pard\cf1\f0\fs19 Public\cf2  \cf1 Class\cf2  \cf3 DIZILER\cf2\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button1.Click\par")
        kodlar.AppendLine("  \cf4 REM fibonacci\cf2\par")
        kodlar.AppendLine("  \cf1 Dim\cf2  s1 = 1\par")
        kodlar.AppendLine("  \cf1 Dim\cf2  s2 = 1\par")
        kodlar.AppendLine("  \cf1 Dim\cf2  s3\par")
        kodlar.AppendLine("  ListBox1.Items.Clear()\par")
        kodlar.AppendLine("  ListBox1.Items.Add(s1)\par")
        kodlar.AppendLine("  ListBox1.Items.Add(s2)\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine("  \cf1 For\cf2  l = 1 \cf1 To\cf2  10\par")
        kodlar.AppendLine("   s3 = s1 + s2\par")
        kodlar.AppendLine("   ListBox1.Items.Add(s3)\par")
        kodlar.AppendLine("   s1 = s2\par")
        kodlar.AppendLine("   s2 = s3\par")
        kodlar.AppendLine("  \cf1 Next\cf2\par")
        kodlar.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button2_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button2.Click\par")
        kodlar.AppendLine("  \cf4 REM 2X+1\cf2\par")
        ' Doubled quotes inside the VB literal put a single quote character into the RTF text.
        kodlar.AppendLine("  \cf1 Dim\cf2  S1 = InputBox(\cf5 ""\f1\u304?\f0 LK SAYI""\cf2 , \cf5 ""SAYI G\f1\u304?\f0 R\f1\u304?\f0 N\f1\u304?\f0 Z""\cf2 , \cf5 ""7""\cf2 )\par")
        kodlar.AppendLine("  \cf1 Dim\cf2  S2 \cf1 As\cf2  \cf1 Integer\cf2  = InputBox(\cf5 ""A\f1\'aa\f0 AMA SAYISI""\cf2 , \cf5 ""SAYI G\f1\u304?\f0 R\f1\u304?\f0 N\f1\u304?\f0 Z""\cf2 , \cf5 ""15""\cf2 )\par")
        kodlar.AppendLine("  \cf1 Dim\cf2  SAYI \cf1 As\cf2  \cf1 Integer\cf2\par")
        kodlar.AppendLine("  SAYI = S1\par")
        kodlar.AppendLine("  ListBox2.Items.Clear()\par")
        kodlar.AppendLine("  ListBox2.Items.Add(SAYI)\par")
        kodlar.AppendLine("  \cf1 For\cf2  K = 1 \cf1 To\cf2  S2\par")
        kodlar.AppendLine("   SAYI = SAYI * 2 + 1\par")
        kodlar.AppendLine("   ListBox2.Items.Add(SAYI)\par")
        kodlar.AppendLine("  \cf1 Next\cf2\par")
        kodlar.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button3_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  \cf1 Object\cf2 , \cf1 ByVal\cf2  e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button3.Click\par")
        kodlar.AppendLine("  \cf4 REM 3X-1\cf2\par")
        kodlar.AppendLine("  \cf1 Dim\cf2  S1 = InputBox(\cf5 ""\f1\u304?\f0 LK SAYI""\cf2 , \cf5 ""SAYI G\f1\u304?\f0 R\f1\u304?\f0 N\f1\u304?\f0 Z""\cf2 , \cf5 ""7""\cf2 )\par")
        kodlar.AppendLine("  \cf1 Dim\cf2  S2 \cf1 As\cf2  \cf1 Integer\cf2  = InputBox(\cf5 ""A\f1\'aa\f0 AMA SAYISI""\cf2 , \cf5 ""SAYI G\f1\u304?\f0 R\f1\u304?\f0 N\f1\u304?\f0 Z""\cf2 , \cf5 ""15""\cf2 )\par")
        kodlar.AppendLine("  \cf1 Dim\cf2  SAYI \cf1 As\cf2  \cf1 Integer\cf2\par")
        kodlar.AppendLine("  SAYI = S1\par")
        kodlar.AppendLine("  DataGridView1.Rows.Clear()\par")
        kodlar.AppendLine("  DataGridView1.RowTemplate.Height = 29\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(SAYI.ToString)\par")
        kodlar.AppendLine("  \cf1 For\cf2  K = 1 \cf1 To\cf2  S2\par")
        kodlar.AppendLine("   SAYI = SAYI * 3 - 2\par")
        kodlar.AppendLine("   DataGridView1.Rows.Add(SAYI.ToString)\par")
        kodlar.AppendLine("  \cf1 Next\cf2\par")
        kodlar.AppendLine("  DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells\par")
        kodlar.AppendLine("  MsgBox(\cf5 ""HESAPLAMA TAMAMLANDI""\cf2 )\par")
        kodlar.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine("\cf1 End\cf2  \cf1 ClassPublic\cf2  \cf1 Class\cf2  \cf3 DEGISGEN_TIPI\cf2\par")
        kodlar.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  DEGISGEN_TIPI_Activated(\cf1 ByVal\cf2  sender \cf1 As\cf2  \cf1 Object\cf2 , \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  \cf1 Me\cf2 .Activated\par")
        kodlar.AppendLine("  DataGridView1.Rows.Clear()\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""Bayt""\cf2 , \cf5 ""TAMSAYI""\cf2 , 1, \cf5 ""Dim HARF As Byte""\cf2 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""Boolean""\cf2 , \cf5 ""TAMSAYI""\cf2 , 2, \cf5 ""Dim CEVAP As Boolean""\cf2 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""Integer""\cf2 , \cf5 ""TAMSAYI""\cf2 , 4, \cf5 ""Dim YAS As Integer""\cf2 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""Short""\cf2 , \cf5 ""TAMSAYI""\cf2 , 2, \cf5 ""Dim CAP As Short""\cf2 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""Long""\cf2 , \cf5 ""TAMSAYI""\cf2 , 4, \cf5 ""Dim ALAN As Long""\cf2 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""Single""\cf2 , \cf5 ""ONDALIKLI SAYI""\cf2 , 4, \cf5 ""Dim ALIS_FIATI As Single""\cf2 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""Double""\cf2 , \cf5 ""ONDALIKLI SAYI""\cf2 , 8, \cf5 ""Dim TOPLAM_MALIYET As Double""\cf2 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""Date""\cf2 , \cf5 ""TAR\f1\u304?\f0 H""\cf2 , \cf5 ""8""\cf2 , \cf5 ""Dim DOGUM_TARIHI As Date""\cf2 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""Char""\cf2 , \cf5 ""KARAKTER""\cf2 , 1, \cf5 ""Dim HARF As Char""\cf2 )\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(\cf5 ""String""\cf2 , \cf5 ""MET\f1\u304?\f0 N""\cf2 , \cf5 """"\cf2 , \cf5 ""Dim AD_SOYAD As String""\cf2 )\par")
        kodlar.AppendLine("  DataGridView1.AutoResizeRows()\par")
        kodlar.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        kodlar.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine("\cf1 End\cf2  \cf1 ClassPublic\cf2  \cf1 Class\cf2  \cf3 ATIS\cf2\par")
        kodlar.AppendLine(" \cf1 Dim\cf2  T\par")
        kodlar.AppendLine(" \cf1 Dim\cf2  YOL \cf1 As\cf2  Collection\par")
        kodlar.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Button1.Click\par")
        kodlar.AppendLine("  Timer1.Enabled = \cf1 True\cf2\par")
        kodlar.AppendLine("  Timer1.Interval = 100\par")
        kodlar.AppendLine("  DataGridView1.Rows.Clear()\par")
        kodlar.AppendLine("  YOL = \cf1 New\cf2  Collection\par")
        kodlar.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Timer1_Tick(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  Timer1.Tick\par")
        kodlar.AppendLine("  \cf1 Dim\cf2  X, Y \cf1 As\cf2  \cf1 Long\cf2\par")
        kodlar.AppendLine("  T += 1\par")
        kodlar.AppendLine("  \cf1 Dim\cf2  V0 \cf1 As\cf2  \cf1 Double\cf2  = TextBox1.Text\par")
        kodlar.AppendLine("  \cf1 Dim\cf2  ACI \cf1 As\cf2  \cf1 Double\cf2  = TextBox2.Text\par")
        kodlar.AppendLine("  X = V0 * Math.Cos(ACI * Math.PI / 180) * T - 50\par")
        kodlar.AppendLine("  Y = 400 - V0 * Math.Sin(ACI * Math.PI / 180) * T + 1 / 2 * 10 * T ^ 2\par")
        kodlar.AppendLine("\par")
        ' \{ and \} escape the braces, which RTF would otherwise read as group delimiters, so they
        ' show as literal text.
        kodlar.AppendLine("  YOL.Add(\{X + 25, Y + 25\})\par")
        kodlar.AppendLine("  DataGridView1.Rows.Add(T, X, Y)\par")
        kodlar.AppendLine("  \cf1 Dim\cf2  resim \cf1 As\cf2  \cf1 New\cf2  Bitmap(PictureBox1.Width, PictureBox1.Height)\par")
        kodlar.AppendLine("  \cf1 Dim\cf2  \f2\'e7\f0 iz \cf1 As\cf2  Graphics = Graphics.FromImage(resim)\par")
        kodlar.AppendLine("  \f2\'e7\f0 iz.FillEllipse(Brushes.Red, X, Y, 50, 50)\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine("  \cf1 For\cf2  R = 2 \cf1 To\cf2  YOL.Count\par")
        ' One statement split across two \par lines shows as two lines in the viewer.
        kodlar.AppendLine("   \f2\'e7\f0 iz.DrawLine(Pens.Black, YOL(R - 1)(0), YOL(R - 1)(1),\par")
        kodlar.AppendLine("                YOL(R)(0), YOL(R)(1))\par")
        kodlar.AppendLine("  \cf1 Next\cf2\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine("  PictureBox1.Image = resim\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine("  \cf1 If\cf2  Y > 400 \cf1 Then\cf2\par")
        kodlar.AppendLine("   T = 0 : Timer1.Enabled = \cf1 False\cf2  : Timer1.Stop()\par")
        kodlar.AppendLine("   MsgBox(\cf5 ""G\f2\'dc\f0 LLE YERE D\f2\'dc\f1\'aa\f0 T\f2\'dc\f0 ""\cf2 , MsgBoxStyle.Information)\par")
        kodlar.AppendLine("   \cf1 Dim\cf2  resim2 \cf1 As\cf2  \cf1 New\cf2  Bitmap(PictureBox1.Width, PictureBox1.Height)\par")
        kodlar.AppendLine("   \cf1 Dim\cf2  \f2\'e7\f0 iz2 \cf1 As\cf2  Graphics = Graphics.FromImage(resim2)\par")
        kodlar.AppendLine("   \f2\'e7\f0 iz2.FillEllipse(Brushes.Red, 0, 350, 50, 50)\par")
        kodlar.AppendLine("   PictureBox1.Image = resim2\par")
        kodlar.AppendLine("  \cf1 End\cf2  \cf1 If\cf2\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        kodlar.AppendLine("\par")
        kodlar.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  ATIS_Load(sender \cf1 As\cf2  \cf1 Object\cf2 , e \cf1 As\cf2  EventArgs) \cf1 Handles\cf2  \cf1 MyBase\cf2 .Load\par")
        kodlar.AppendLine("  PictureBox1.Width = \cf1 Me\cf2 .Width\par")
        kodlar.AppendLine("  \cf1 Dim\cf2  resim \cf1 As\cf2  \cf1 New\cf2  Bitmap(PictureBox1.Width, PictureBox1.Height)\par")
        kodlar.AppendLine("  \cf1 Dim\cf2  \f2\'e7\f0 iz \cf1 As\cf2  Graphics = Graphics.FromImage(resim)\par")
        kodlar.AppendLine("  \f2\'e7\f0 iz.FillEllipse(Brushes.Red, 0, 350, 50, 50)\par")
        kodlar.AppendLine("  PictureBox1.Image = resim\par")
        kodlar.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        kodlar.AppendLine("\par")
        ' \pard clears the paragraph settings. The trailing \cf0\f3\fs29 sets the default color,
        ' font f3 and 14.5 pt for anything typed after the listing.
        kodlar.AppendLine("\pard\cf1 End\cf2  \cf1 Class\cf0\f3\fs29\par")
        ' Closes the group opened by {\rtf1, keeping the braces of the whole string balanced.
        kodlar.AppendLine("}")
        kodlar.AppendLine("")
        ' The text is parsed when it is assigned, so the formatting is fixed here and the settings
        ' that follow affect only display and saving.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = kodlar.ToString
        ' ZoomFactor scales what is drawn without changing the stored font sizes, so a later save
        ' keeps 9.5 pt text.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.9
        ' Only presets the file name that the viewer form's save dialog offers.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' KOD_GÖSTER_RTF is used through its default instance, so repeated clicks refill and show
        ' the same window. Show is modeless, so the handler returns at once.
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
