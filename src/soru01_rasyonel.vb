''' <summary>
''' Adds two rational numbers typed into TextBox1 and TextBox2 and writes the reduced sum to
''' TextBox3, as a mixed number, a proper fraction or a whole number. Button1_Click parses each box
''' into a numerator and denominator, cross-multiplies them onto a common denominator, strips common
''' factors by trial division, then splits off any whole part. KODUGÖSTERToolStripMenuItem_Click
''' builds a syntax-coloured RTF listing of an addition routine and displays it in the
''' KOD_GÖSTER_RTF form's RichTextBox1.
''' </summary>
Public Class soru01_rasyonel
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim PAY, TAM, PAY1, PAYDA1, PAY2, PAYDA2, PAY3,
        PAYDA3, PAY4, PAYDA4 As Double

        ' Three parts read as whole/numerator/denominator ("2/3/8" gives 19/8). Two parts read as
        ' a plain fraction. One part reads as a whole number over 1 (an empty box gives 0/1). Any
        ' other count leaves PAY1 and PAYDA1 at zero.
        Dim K1 = Split(TextBox1.Text, "/")
        If UBound(K1) = 2 Then
            PAY1 = CDbl(K1(0)) * CDbl(K1(2)) + CDbl(K1(1))
            ' The string K1(0) is converted to a number for the comparison. A negative whole part
            ' must subtract the numerator: "-2/3/8" gives -16 - 3 = -19, where adding would give
            ' -13.
            If K1(0) < 0 Then PAY1 = (CDbl(K1(0)) * CDbl(K1(2)) - CDbl(K1(1)))
            PAYDA1 = CDbl(K1(2))
        ElseIf UBound(K1) = 1 Then
            ' CDbl throws on a blank or non-numeric part, so input such as "3/" raises an
            ' exception instead of being read as zero.
            PAY1 = CDbl(K1(0))
            PAYDA1 = CDbl(K1(1))
        ElseIf UBound(K1) = 0 Then
            ' Val returns 0 for empty or non-numeric text and reads only a leading number, so this
            ' branch never throws.
            PAY1 = Val(K1(0))
            PAYDA1 = 1
        End If

        ' The second operand is parsed with exactly the same rules as the first.
        Dim K2 = Split(TextBox2.Text, "/")
        If UBound(K2) = 2 Then
            PAY2 = CDbl(K2(0)) * CDbl(K2(2)) + CDbl(K2(1))
            If K2(0) < 0 Then PAY2 = (CDbl(K2(0)) * CDbl(K2(2)) - CDbl(K2(1)))
            PAYDA2 = CDbl(K2(2))
        ElseIf UBound(K2) = 1 Then
            PAY2 = CDbl(K2(0))
            PAYDA2 = CDbl(K2(1))
        ElseIf UBound(K2) = 0 Then
            PAY2 = Val(K2(0))
            PAYDA2 = 1
        End If

        ' Uses a/b + c/d = (a·d + c·b)/(b·d). For 19/8 + 1/6: PAY3 = 114, PAY4 = 8 and PAYDA3 =
        ' 48, giving a sum of 122/48.
        PAY3 = PAY1 * PAYDA2
        PAYDA3 = PAYDA1 * PAYDA2
        PAY4 = PAY2 * PAYDA1
        PAYDA4 = PAYDA3

        Dim PAYTOPLAM = PAY3 + PAY4
        ' PAY keeps the unreduced sum until a whole part is split off, so a zero sum leaves PAY =
        ' 0 and triggers the whole-number output further down.
        PAY = PAYTOPLAM

        ' The upper bound is read once, even though PAYDA3 shrinks inside the loop. The While loop
        ' removes every repeated copy of each factor: 122/48 becomes 61/24 at BOL = 2. A
        ' denominator below 2 skips the loop entirely.
        For BOL = 2 To PAYDA3
            While PAYTOPLAM Mod BOL = 0 And PAYDA3 Mod BOL = 0
                ' Integer division is exact here, because both values were just shown to be
                ' multiples of BOL.
                PAYTOPLAM \= BOL
                PAYDA3 \= BOL
            End While
        Next

        ' Only a non-negative improper fraction gets a whole part: 61/24 gives TAM = 2 and PAY =
        ' 61 - 48 = 13. A negative sum leaves TAM at 0.
        If PAYTOPLAM >= PAYDA3 Then
            TAM = PAYTOPLAM \ PAYDA3
            PAY = PAYTOPLAM - TAM * PAYDA3
        End If

        ' These checks run in order and each one overwrites the last, so the final check that
        ' matches decides the text. The default is the three-part format that the input also
        ' accepts, such as "2/13/24".
        TextBox3.Text = TAM & "/" & PAY & "/" & PAYDA3
        If PAYTOPLAM < PAYDA3 Then
            TextBox3.Text = PAYTOPLAM & "/" & PAYDA3
        End If
        ' An exact division such as 4/4 (which reduces to 1/1) gives TAM = 1 and PAY = 0, so only
        ' "1" is shown.
        If PAY = 0 Then TextBox3.Text = TAM
        ' This runs last so that an integer sum is also shown correctly when it is negative: -3/1
        ' never sets TAM, and the result is "-3".
        If PAYDA3 = 1 Then TextBox3.Text = PAYTOPLAM
    End Sub

    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        Dim sb As New Text.StringBuilder
        ' The header declares the fonts, and the colour table below it defines \cf indices 1–5,
        ' used for keywords (blue), the highlight (white), plain text (black), type names and
        ' strings.
        sb.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        sb.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        sb.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 soru01_rasyonel\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        sb.AppendLine("  \cf1 Dim\cf3  PAY, TAM, PAY1, PAYDA1, PAY2, PAYDA2, PAY3, _\par")
        sb.AppendLine("  PAYDA3, PAY4, PAYDA4 \cf1 As\cf3  \cf1 Double\cf3\par")
        sb.AppendLine("\par")
        ' A doubled quote inside a VB string literal is one quote character, so the listing shows
        ' "/".
        sb.AppendLine("  \cf1 Dim\cf3  K1 = Split(TextBox1.Text, \cf5 ""/""\cf3 )\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 If\cf3  UBound(K1) = 2 \cf1 Then\cf3\par")
        sb.AppendLine("   PAY1 = \cf1 CDbl\cf3 (K1(0)) * \cf1 CDbl\cf3 (K1(2)) + \cf1 CDbl\cf3 (K1(1))\par")
        sb.AppendLine("   \cf1 If\cf3  K1(0) < 0 \cf1 Then\cf3  PAY1 = (\cf1 CDbl\cf3 (K1(0)) * \cf1 CDbl\cf3 (K1(2)) - \cf1 CDbl\cf3 (K1(1)))\par")
        sb.AppendLine("   PAYDA1 = \cf1 CDbl\cf3 (K1(2))\par")
        sb.AppendLine("  \cf1 ElseIf\cf3  UBound(K1) = 1 \cf1 Then\cf3\par")
        sb.AppendLine("   PAY1 = \cf1 CDbl\cf3 (K1(0))\par")
        sb.AppendLine("   PAYDA1 = \cf1 CDbl\cf3 (K1(1))\par")
        sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 Dim\cf3  K2 = Split(TextBox2.Text, \cf5 ""/""\cf3 )\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 If\cf3  UBound(K2) = 2 \cf1 Then\cf3\par")
        sb.AppendLine("   PAY2 = \cf1 CDbl\cf3 (K2(0)) * \cf1 CDbl\cf3 (K2(2)) + \cf1 CDbl\cf3 (K2(1))\par")
        sb.AppendLine("   \cf1 If\cf3  K2(0) < 0 \cf1 Then\cf3  PAY2 = (\cf1 CDbl\cf3 (K2(0)) * \cf1 CDbl\cf3 (K2(2)) - \cf1 CDbl\cf3 (K2(1)))\par")
        sb.AppendLine("   PAYDA2 = \cf1 CDbl\cf3 (K2(2))\par")
        sb.AppendLine("  \cf1 ElseIf\cf3  UBound(K2) = 1 \cf1 Then\cf3\par")
        sb.AppendLine("   PAY2 = \cf1 CDbl\cf3 (K2(0))\par")
        sb.AppendLine("   PAYDA2 = \cf1 CDbl\cf3 (K2(1))\par")
        sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  PAY3 = PAY1 * PAYDA2\par")
        sb.AppendLine("  PAYDA3 = PAYDA1 * PAYDA2\par")
        sb.AppendLine("  PAY4 = PAY2 * PAYDA1\par")
        sb.AppendLine("  PAYDA4 = PAYDA3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 Dim\cf3  PAYTOPLAM = PAY3 + PAY4\par")
        sb.AppendLine("  PAY = PAYTOPLAM\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 For\cf3  BOL = 2 \cf1 To\cf3  PAYDA3\par")
        sb.AppendLine("   \cf1 While\cf3  PAYTOPLAM \cf1 Mod\cf3  BOL = 0 \cf1 And\cf3  PAYDA3 \cf1 Mod\cf3  BOL = 0\par")
        ' RTF escapes a backslash as \\, so the listing displays the \= operator.
        sb.AppendLine("    PAYTOPLAM \\= BOL\par")
        sb.AppendLine("    PAYDA3 \\= BOL\par")
        sb.AppendLine("   \cf1 End\cf3  \cf1 While\cf3\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 If\cf3  PAYTOPLAM >= PAYDA3 \cf1 Then\cf3\par")
        sb.AppendLine("   TAM = PAYTOPLAM \\ PAYDA3\par")
        sb.AppendLine("   PAY = PAYTOPLAM - TAM * PAYDA3\par")
        sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  TextBox3.Text = TAM & \cf5 ""/""\cf3  & PAY & \cf5 ""/""\cf3  & PAYDA3\par")
        sb.AppendLine("  \cf1 If\cf3  PAYTOPLAM < PAYDA3 \cf1 Then\cf3\par")
        sb.AppendLine("   TextBox3.Text = PAYTOPLAM & \cf5 ""/""\cf3  & PAYDA3\par")
        sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine("  \cf1 If\cf3  PAY = 0 \cf1 Then\cf3  TextBox3.Text = TAM\par")
        sb.AppendLine("  \cf1 If\cf3  PAYDA3 = 1 \cf1 Then\cf3  TextBox3.Text = PAYTOPLAM\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' The closing paragraph resets the colour, highlight and font back to the defaults.
        sb.AppendLine("\pard\cf0\highlight0\f1\fs29\par")
        sb.AppendLine("}")
        sb.AppendLine("")
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = sb.ToString
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.4
        ' Sets the default file name offered by the viewer's save dialog.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' FORM_CALL receives this form's Name before the viewer is shown.
        KOD_GÖSTER_RTF.FORM_CALL = Name : KOD_GÖSTER_RTF.Show()
    End Sub

End Class
