' Renders the text in TextBox1 as a Code 39 style barcode image, then shows it, copies it to the
' clipboard and returns it. Text goes from the load and text-change handlers into KOD39_03.
' KOD39_03 asks KOD39_02 for a string of 0/1 modules. KOD39_02 wraps the text in asterisks, looks
' up each character in KOD39_01's pattern table and joins the patterns with a single "0". KOD39_03
' draws one 4-pixel vertical stripe per module and writes the caption under the bars. Button1
' copies the shown image again, and Button2 passes an RTF listing to the KOD_GÖSTER_RTF form.
Option Strict Off
Option Explicit On
 
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

''' <summary>
''' The class has no fields of its own; every call rebuilds the pattern table and the bitmap from
''' the text it is given, so the methods share only the form's controls.
''' </summary>
Public Class BARCODE
    ''' <summary>
    ''' Font and scaling are set before the text boxes are sized, so the widths below use the final
    ''' layout rather than a rescaled one.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScaleMode = Windows.Forms.AutoScaleMode.None
        Me.Font = New Font("ARIAL", 20, FontStyle.Regular)
        ' Each box stretches from its own left edge to 50 pixels short of the form's right edge.
        TextBox1.Width = Me.Width - TextBox1.Left - 50
        TextBox2.Width = Me.Width - TextBox2.Left - 50
        ' Assigning a different value here raises TextChanged, which already draws the barcode
        ' once before the explicit call on the next line.
        TextBox1.Text = "VBNET-2022"
        ' This draws the barcode even when the text did not change and no TextChanged event fired.
        KOD39_03(TextBox1.Text)
    End Sub

    ''' <summary>
    ''' Every keystroke rebuilds the image and replaces the clipboard contents, so the clipboard
    ''' always holds the barcode for the current text.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        KOD39_03(TextBox1.Text)
    End Sub

    ''' <summary>
    ''' Turns D1 into a bitmap of bars, 4 pixels per module and 250 pixels tall. The top 200 pixels
    ''' hold the bars and the bottom 50 hold the caption. Side effects: TextBox2 shows the module
    ''' string, PictureBox1 shows the bitmap, and the clipboard receives it.
    ''' </summary>
    Function KOD39_03(D1 As String) As Bitmap
        Dim DEGER As String = KOD39_02(D1)

        ' The raw 0/1 string is shown so the encoding can be checked next to the drawn bars.
        TextBox2.Text = DEGER
        Dim A1 As New ArrayList
        ' Mid is 1-based, so L runs from 1 to Length; each element of A1 is a one-character
        ' string, not a number.
        For L = 1 To DEGER.Length : A1.Add(Mid(DEGER, L, 1)) : Next

        Dim ÇİZGİ_KALINLIĞI As Integer = 4
        Dim YÜKSEKLİK As Integer = 200
        ' A pen line is centred on its x coordinate, so shifting by half the width puts each
        ' stripe's left edge on a module boundary: R = 0 gives centre 2 and covers x 0 to 4.
        Dim MARGIN_SOL As Integer = ÇİZGİ_KALINLIĞI \ 2
        ' For "VBNET-2022" the module string has 12 patterns × 12 + 11 separators = 155
        ' characters, so the bitmap is 620 × 250; the last stripe, R = 154, is centred at 618 and
        ' ends exactly at 620.
        Dim RESIM As New Bitmap(A1.Count * ÇİZGİ_KALINLIĞI, YÜKSEKLİK + 50)
        Dim CIZ As Graphics = Graphics.FromImage(RESIM)
        CIZ.Clear(Color.White)
        ' Both pens have the module width, so adjacent stripes touch without gaps or overlap.
        Dim BEYAZ_KALEM As New Pen(Color.White, ÇİZGİ_KALINLIĞI)
        Dim SIYAH_KALEM As New Pen(Color.Black, ÇİZGİ_KALINLIĞI)
        For R = 0 To A1.Count - 1
            ' With Option Strict Off, the string element is compared to the number 0 late-bound,
            ' so "0" matches 0 and "1" matches 1. White stripes land on the white background left
            ' by Clear.
            If A1(R) = 0 Then
                CIZ.DrawLine(BEYAZ_KALEM, _
                                 New Point(MARGIN_SOL + R * ÇİZGİ_KALINLIĞI, 0), _
                                 New Point(MARGIN_SOL + R * ÇİZGİ_KALINLIĞI, YÜKSEKLİK))
            End If
            If A1(R) = 1 Then
                CIZ.DrawLine(SIYAH_KALEM, _
                                 New Point(MARGIN_SOL + R * ÇİZGİ_KALINLIĞI, 0), _
                                 New Point(MARGIN_SOL + R * ÇİZGİ_KALINLIĞI, YÜKSEKLİK))
            End If
        Next
        ' The pens are released only after the loop, because every iteration draws with them.
        BEYAZ_KALEM.Dispose()
        SIYAH_KALEM.Dispose()
        Dim YAZI_ORTA As New StringFormat
        YAZI_ORTA.LineAlignment = StringAlignment.Center
        YAZI_ORTA.Alignment = StringAlignment.Center
        Dim YAZI_FONT As New Font("ARIAL", 20)
        ' The caption is taken from TextBox1.Text, not from D1. It is centred horizontally and
        ' placed at 20 pixels above the bottom; with a height of 250 its centre is at y = 230,
        ' below the 200-pixel bars.
        CIZ.DrawString(TextBox1.Text, YAZI_FONT, _
                                       Brushes.Black, RESIM.Width \ 2, RESIM.Height - 20, YAZI_ORTA)
        YAZI_FONT.Dispose()
        YAZI_ORTA.Dispose()
        ' Only the drawing surface is released; the bitmap stays alive because PictureBox1
        ' displays it and the caller receives it.
        CIZ.Dispose()
        ' Resizing the box to the bitmap shows the bars at one pixel per pixel, with no
        ' stretching.
        PictureBox1.Size = RESIM.Size
        PictureBox1.Image = RESIM
        Clipboard.SetImage(RESIM)
        Return RESIM
    End Function
    ''' <summary>
    ''' Builds the module string for a whole text. Example: "a" becomes "*A*", three 12-module
    ''' patterns joined by two "0" separators, giving 38 characters. Empty text still gives "**", 25
    ''' modules.
    ''' </summary>
    Function KOD39_02(D1 As String) As String
        ' A Nothing argument becomes an empty string before upper-casing. Lower-case letters
        ' therefore find their entries, and the asterisks add the start and stop characters
        ' required around the data.
        D1 = "*" & If(D1, String.Empty).ToUpperInvariant() & "*"
        Dim A1 As New ArrayList
        For L = 1 To D1.Length
            ' Each character is looked up on its own. A character with no table entry adds an
            ' empty string, which keeps its place in the list.
            A1.Add(KOD39_01(Mid(D1, L, 1)))
        Next
        Dim D2 As String
        ' Join puts one "0" between neighbouring patterns, a one-module white gap. An unknown
        ' character's empty entry therefore leaves two "0"s in a row and no bars for that
        ' character.
        D2 = Join(A1.ToArray, "0")
        Return D2
    End Function
    ''' <summary>
    ''' Looks up the 12-module pattern for one character and returns an empty string for any
    ''' character outside the table.
    ''' </summary>
    Function KOD39_01(S As String) As String
        S = UCase(S)
        ' The Visual Basic Collection is rebuilt with all 44 entries on every call, once per
        ' character of the wrapped text. Its key lookups are not case-sensitive.
        Dim D1 As New Collection
        ' Add takes the stored item first and the lookup key second, so each pattern is stored
        ' under the character it encodes.
        D1.Add("101001101101", "0")
        D1.Add("110100101011", "1")
        D1.Add("101100101011", "2")
        D1.Add("110110010101", "3")
        D1.Add("101001101011", "4")
        D1.Add("110100110101", "5")
        D1.Add("101100110101", "6")
        D1.Add("101001011011", "7")
        D1.Add("110100101101", "8")
        D1.Add("101100101101", "9")
        D1.Add("110101001011", "A")
        D1.Add("101101001011", "B")
        D1.Add("110110100101", "C")
        D1.Add("101011001011", "D")
        D1.Add("110101100101", "E")
        D1.Add("101101100101", "F")
        D1.Add("101010011011", "G")
        D1.Add("110101001101", "H")
        D1.Add("101101001101", "I")
        D1.Add("101011001101", "J")
        D1.Add("110101010011", "K")
        D1.Add("101101010011", "L")
        D1.Add("110110101001", "M")
        D1.Add("101011010011", "N")
        D1.Add("110101101001", "O")
        D1.Add("101101101001", "P")
        D1.Add("101010110011", "Q")
        D1.Add("110101011001", "R")
        D1.Add("101101011001", "S")
        D1.Add("101011011001", "T")
        D1.Add("110010101011", "U")
        D1.Add("100110101011", "V")
        D1.Add("110011010101", "W")
        D1.Add("100101101011", "X")
        D1.Add("110010110101", "Y")
        D1.Add("100110110101", "Z")
        D1.Add("100101011011", "-")
        D1.Add("110010101101", ".")
        D1.Add("100110101101", " ")
        D1.Add("100100100101", "$")
        D1.Add("100100101001", "/")
        D1.Add("100101001001", "+")
        D1.Add("101001001001", "%")
        D1.Add("100101101101", "*")
        ' Contains and the indexer both look up by key, so a character found here returns its
        ' pattern and anything else falls through to an empty string.
        If D1.Contains(S.ToString) Then Return D1(S.ToString)
        If D1.Contains(S.ToString) = False Then Return ""
        Return ""
    End Function
    ''' <summary>
    ''' Copies the image currently shown. Load has already drawn one, so the box has an image in
    ''' normal use.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Clipboard.SetImage(PictureBox1.Image)
    End Sub

    ''' <summary>
    ''' Builds an RTF document containing a colour-highlighted VB listing and shows it in the
    ''' KOD_GÖSTER_RTF form.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim SB As New System.Text.StringBuilder
        ' The header declares the code page, default font and font table that the \fN switches
        ' further down refer to.
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' The colour table's first entry is empty, so \cf1 to \cf5 select the five listed colours
        ' in order.
        SB.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        ' \cfN switches the text colour, \highlight2 sets the background to the second table
        ' colour, and \par ends a line of the listing.
        SB.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 BARCODE\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        SB.AppendLine("  \cf1 Me\cf3 .WindowState = \cf4 FormWindowState\cf3 .Maximized\par")
        SB.AppendLine("  \cf1 Me\cf3 .AutoScaleMode = Windows.Forms.\cf4 AutoScaleMode\cf3 .None\par")
        ' Doubled quotes inside the VB literal put one quote character into the RTF, so the
        ' listing shows "ARIAL" with ordinary quotes.
        SB.AppendLine("  \cf1 Me\cf3 .Font = \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 20, \cf4 FontStyle\cf3 .Regular)\par")
        SB.AppendLine("  TextBox1.Width = \cf1 Me\cf3 .Width - TextBox1.Left - 50\par")
        SB.AppendLine("  TextBox2.Width = \cf1 Me\cf3 .Width - TextBox2.Left - 50\par")
        SB.AppendLine("  TextBox1.Text = \cf5 ""VBNET-2022""\cf3\par")
        SB.AppendLine("  KOD39_03(TextBox1.Text)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  TextBox1_TextChanged(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  TextBox1.TextChanged\par")
        SB.AppendLine("  KOD39_03(TextBox1.Text)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Function\cf3  KOD39_03(D1 \cf1 As\cf3  \cf1 String\cf3 ) \cf1 As\cf3  \cf4 Bitmap\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  DEGER \cf1 As\cf3  \cf1 String\cf3  = KOD39_02(D1)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  TextBox2.Text = DEGER\par")
        SB.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  L = 1 \cf1 To\cf3  DEGER.Length : A1.Add(Mid(DEGER, L, 1)) : \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  \f1\'c7\f2\u304?\f0 ZG\f2\u304?\f0 _KALINLI\f2\u286?\f0 I \cf1 As\cf3  \cf1 Integer\cf3  = 4\par")
        SB.AppendLine("  \cf1 Dim\cf3  \f1\'c7\f2\u304?\f0 ZG\f2\u304?\f0 _Y\f1\'dc\f0 KSEKL\f2\u304?\u286?\u304?\f0  \cf1 As\cf3  \cf1 Integer\cf3  = 200\par")
        SB.AppendLine("  \cf1 Dim\cf3  MARGIN_SOL \cf1 As\cf3  \cf1 Integer\cf3  = 0\par")
        SB.AppendLine("  \cf1 Dim\cf3  RESIM \cf1 As\cf3  \cf1 New\cf3  \cf4 Bitmap\cf3 (A1.Count * \f1\'c7\f2\u304?\f0 ZG\f2\u304?\f0 _KALINLI\f2\u286?\f0 I, \f1\'c7\f2\u304?\f0 ZG\f2\u304?\f0 _Y\f1\'dc\f0 KSEKL\f2\u304?\u286?\u304?\f0  + 50)\par")
        SB.AppendLine("  \cf1 Dim\cf3  CIZ \cf1 As\cf3  \cf4 Graphics\cf3  = \cf4 Graphics\cf3 .FromImage(RESIM)\par")
        SB.AppendLine("  CIZ.Clear(\cf4 Color\cf3 .White)\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  A1.Count - 1\par")
        SB.AppendLine("   \cf1 If\cf3  A1(R) = 0 \cf1 Then\cf3\par")
        SB.AppendLine("    CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .White, \f1\'c7\f2\u304?\f0 ZG\f2\u304?\f0 _KALINLI\f2\u286?\f0 I), _\par")
        SB.AppendLine("                 \cf1 New\cf3  \cf4 Point\cf3 (MARGIN_SOL + R * \f1\'c7\f2\u304?\f0 ZG\f2\u304?\f0 _KALINLI\f2\u286?\f0 I, 0), _\par")
        SB.AppendLine("                 \cf1 New\cf3  \cf4 Point\cf3 (MARGIN_SOL + R * \f1\'c7\f2\u304?\f0 ZG\f2\u304?\f0 _KALINLI\f2\u286?\f0 I, \f1\'c7\f2\u304?\f0 ZG\f2\u304?\f0 _Y\f1\'dc\f0 KSEKL\f2\u304?\u286?\u304?\f0 ))\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("   \cf1 If\cf3  A1(R) = 1 \cf1 Then\cf3\par")
        SB.AppendLine("    CIZ.DrawLine(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Color\cf3 .Black, \f1\'c7\f2\u304?\f0 ZG\f2\u304?\f0 _KALINLI\f2\u286?\f0 I), _\par")
        SB.AppendLine("                 \cf1 New\cf3  \cf4 Point\cf3 (MARGIN_SOL + R * \f1\'c7\f2\u304?\f0 ZG\f2\u304?\f0 _KALINLI\f2\u286?\f0 I, 0), _\par")
        SB.AppendLine("                 \cf1 New\cf3  \cf4 Point\cf3 (MARGIN_SOL + R * \f1\'c7\f2\u304?\f0 ZG\f2\u304?\f0 _KALINLI\f2\u286?\f0 I, \f1\'c7\f2\u304?\f0 ZG\f2\u304?\f0 _Y\f1\'dc\f0 KSEKL\f2\u304?\u286?\u304?\f0 ))\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  YAZI_ORTA \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        SB.AppendLine("  YAZI_ORTA.LineAlignment = \cf4 StringAlignment\cf3 .Center\par")
        SB.AppendLine("  YAZI_ORTA.Alignment = \cf4 StringAlignment\cf3 .Center\par")
        SB.AppendLine("  CIZ.DrawString(TextBox1.Text, \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 20), _\par")
        ' In RTF a doubled backslash is an escaped literal, so "\\ 2" appears in the listing as
        ' the integer-division operator "\ 2".
        SB.AppendLine("                 \cf4 Brushes\cf3 .Black, RESIM.Width \\ 2, RESIM.Height - 20, YAZI_ORTA)\par")
        SB.AppendLine("  PictureBox1.Size = RESIM.Size\par")
        SB.AppendLine("  PictureBox1.Image = RESIM\par")
        SB.AppendLine("  \cf4 Clipboard\cf3 .SetImage(RESIM)\par")
        SB.AppendLine("  \cf1 Return\cf3  RESIM\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Function\cf3  KOD39_02(D1 \cf1 As\cf3  \cf1 String\cf3 ) \cf1 As\cf3  \cf1 String\cf3\par")
        SB.AppendLine("  D1 = \cf5 ""*""\cf3  & UCase(D1) & \cf5 ""*""\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  L = 1 \cf1 To\cf3  D1.Length\par")
        SB.AppendLine("   A1.Add(KOD39_01(Mid(D1, L, 1)))\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  D2 \cf1 As\cf3  \cf1 String\cf3\par")
        SB.AppendLine("  D2 = Join(A1.ToArray, \cf5 ""0""\cf3 )\par")
        SB.AppendLine("  \cf1 Return\cf3  D2\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Function\cf3  KOD39_01(S \cf1 As\cf3  \cf1 String\cf3 ) \cf1 As\cf3  \cf1 String\cf3\par")
        SB.AppendLine("  S = UCase(S)\par")
        SB.AppendLine("  \cf1 Dim\cf3  D1 \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3\par")
        SB.AppendLine("  D1.Add(\cf5 ""101001101101""\cf3 , \cf5 ""0""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""110100101011""\cf3 , \cf5 ""1""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""101100101011""\cf3 , \cf5 ""2""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""110110010101""\cf3 , \cf5 ""3""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""101001101011""\cf3 , \cf5 ""4""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""110100110101""\cf3 , \cf5 ""5""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""101100110101""\cf3 , \cf5 ""6""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""101001011011""\cf3 , \cf5 ""7""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""110100101101""\cf3 , \cf5 ""8""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""101100101101""\cf3 , \cf5 ""9""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""110101001011""\cf3 , \cf5 ""A""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""101101001011""\cf3 , \cf5 ""B""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""110110100101""\cf3 , \cf5 ""C""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""101011001011""\cf3 , \cf5 ""D""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""110101100101""\cf3 , \cf5 ""E""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""101101100101""\cf3 , \cf5 ""F""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""101010011011""\cf3 , \cf5 ""G""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""110101001101""\cf3 , \cf5 ""H""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""101101001101""\cf3 , \cf5 ""I""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""101011001101""\cf3 , \cf5 ""J""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""110101010011""\cf3 , \cf5 ""K""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""101101010011""\cf3 , \cf5 ""L""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""110110101001""\cf3 , \cf5 ""M""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""101011010011""\cf3 , \cf5 ""N""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""110101101001""\cf3 , \cf5 ""O""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""101101101001""\cf3 , \cf5 ""P""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""101010110011""\cf3 , \cf5 ""Q""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""110101011001""\cf3 , \cf5 ""R""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""101101011001""\cf3 , \cf5 ""S""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""101011011001""\cf3 , \cf5 ""T""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""110010101011""\cf3 , \cf5 ""U""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""100110101011""\cf3 , \cf5 ""V""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""110011010101""\cf3 , \cf5 ""W""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""100101101011""\cf3 , \cf5 ""X""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""110010110101""\cf3 , \cf5 ""Y""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""100110110101""\cf3 , \cf5 ""Z""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""100101011011""\cf3 , \cf5 ""-""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""110010101101""\cf3 , \cf5 "".""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""100110101101""\cf3 , \cf5 "" ""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""100100100101""\cf3 , \cf5 ""$""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""100100101001""\cf3 , \cf5 ""/""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""100101001001""\cf3 , \cf5 ""+""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""101001001001""\cf3 , \cf5 ""%""\cf3 )\par")
        SB.AppendLine("  D1.Add(\cf5 ""100101101101""\cf3 , \cf5 ""*""\cf3 )\par")
        SB.AppendLine("  \cf1 If\cf3  D1.Contains(S.ToString) \cf1 Then\cf3  \cf1 Return\cf3  D1(S.ToString)\par")
        SB.AppendLine("  \cf1 If\cf3  D1.Contains(S.ToString) = \cf1 False\cf3  \cf1 Then\cf3  \cf1 Return\cf3  \cf5 """"\cf3\par")
        SB.AppendLine("  \cf1 Return\cf3  \cf5 """"\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        SB.AppendLine("  \cf4 Clipboard\cf3 .SetImage(PictureBox1.Image)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' \pard resets paragraph formatting, and the closing brace on the next line ends the group
        ' opened by {\rtf1.
        SB.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        SB.AppendLine("}")
        SB.AppendLine("")
        ' The text is assigned as Rtf rather than Text, so the control reads the control words as
        ' formatting instead of showing them.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = SB.ToString
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.8
        ' The save dialog's default file name is set before the form opens, so a save from that
        ' form proposes it.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' The calling form's Name is passed to the viewer form through its FORM_CALL member before
        ' the viewer is shown.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
