''' <summary>
''' Expands a binomial power for an exponent n from 0 to 20 and shows the result as rich text in
''' RichTextBox1. Button1_Click checks the exponent and builds one Collection per term. Each term
''' holds its coefficient from KOMBINASYON, then a (character, exponent) pair for every character of
''' TextBox1 and TextBox2. A second pass turns those collections into RTF with superscript
''' exponents, and ComboBox1 picks either all plus signs or alternating minus and plus. Other
''' handlers copy the exponent to OPT23_PASCAL and run its calculation, or show a coloured RTF
''' listing in KOD_GÖSTER_RTF.
''' </summary>
Public Class OPT24_BINOM
    ''' <summary>
    ''' Returns d1! / (d2! · (d1 − d2)!) from three running products kept in Long. The loops start
    ''' at 2, so 0! and 1! stay 1. For example, d1 = 4 and d2 = 2 give 24 / 2 / 2 = 6. The
    ''' factorials still fit in Long when d1 is 20, but 21! would overflow Long, so the caller's cap
    ''' of 20 matters.
    ''' </summary>
    Public Function KOMBINASYON(ByVal d1 As Integer, ByVal d2 As Integer)
        Dim fak1 As Long = 1
        Dim fak2 As Long = 1
        Dim fak3 As Long = 1
        For c = 2 To d1 : fak1 *= c : Next
        For c = 2 To d2 : fak2 *= c : Next
        ' The caller only passes d2 from 0 to d1, so d3 is never negative and the third loop
        ' simply runs zero times when d3 < 2.
        Dim d3 As Integer = d1 - d2
        For c = 2 To d3 : fak3 *= c : Next
        ' The "/" operator divides as Double, and the function declares no return type, so callers
        ' receive a Double held as Object.
        Return fak1 / fak2 / fak3
    End Function

    ''' <summary>
    ''' "+" is index 0 and "-" is index 1. Button1_Click tests only for index 0, so any other
    ''' selection gives alternating signs.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ComboBox1.Items.Add("+")
        ComboBox1.Items.Add("-")
        ComboBox1.SelectedIndex = 0
    End Sub
    Private Sub ComboBox1_Click(sender As Object, e As System.EventArgs)
        RichTextBox1.Text = ""
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Shows TextBox1's text squared as an immediate preview. It is cleared if validation
        ' fails, or overwritten by the full expansion at the end.
        RichTextBox1.Rtf = "{\rtf\fs44 " & TextBox1.Text & "\super 2" & "}"
        Dim DEGERLER As New Collection
        Dim SATIR As Collection
        Dim US As Integer
        If Not Integer.TryParse(TextBox3.Text, US) Then
            MsgBox("HESAPLAYAMAM!", MsgBoxStyle.Critical)
            RichTextBox1.Text = ""
            Exit Sub
        End If
        ' An exponent above 20 would overflow the factorial products in KOMBINASYON. A negative
        ' exponent passes this check, but then the loop below runs zero times and an empty
        ' document is rendered.
        If US > 20 Then
            MsgBox("HESAPLAYAMAM!", MsgBoxStyle.Critical)
            RichTextBox1.Text = ""
            Exit Sub
        End If
        ' US1 counts down from n and US2 counts up from 0, so in term R the first operand has
        ' exponent n − R and the second has exponent R.
        Dim US1 As Integer = US
        Dim US2 As Integer = 0

        For R = 0 To US
            SATIR = New Collection
            ' Row layout: item 1 is the coefficient, followed by pairs at items (2,3), (4,5) and
            ' so on. Every character of a text box gets the same exponent, so "xy" raised to k
            ' becomes x^k y^k. For n = 2 with "a" and "b" the rows are [1,a,2,b,0], [2,a,1,b,1]
            ' and [1,a,0,b,2].
            SATIR.Add(KOMBINASYON(US, R))
            For Each h As Char In TextBox1.Text
                SATIR.Add(h)
                SATIR.Add(US1)
            Next
            For Each h As Char In TextBox2.Text
                SATIR.Add(h)
                SATIR.Add(US2)
            Next
            US1 -= 1
            US2 += 1
            DEGERLER.Add(SATIR)
        Next

        Dim RTF1 As String = "{\rtf\fs44 "

        ' Collection indexes start at 1. Items are read through late binding, because DEGERLER
        ' holds untyped Collection objects.
        For R = 1 To DEGERLER.Count
            ' A coefficient of 1 is left out, so the first and last terms print no number.
            If DEGERLER(R)(1) <> 1 Then RTF1 += DEGERLER(R)(1) & "  "
            ' The step of 2 keeps C on a character and C + 1 on its exponent. An empty text box
            ' adds no pairs, so the loop body does not run for it.
            For C = 2 To DEGERLER(R).COUNT Step 2
                ' A factor with exponent 0 is dropped and exponent 1 prints no superscript. The
                ' \nosupersub before each character resets the baseline after the previous
                ' superscript. For example, row [2,a,1,b,1] renders as "2  ab".
                If DEGERLER(R)(C + 1) <> 0 Then
                    RTF1 += "\nosupersub " & DEGERLER(R)(C)
                    If DEGERLER(R)(C + 1) <> 1 Then
                        RTF1 += "\super " & DEGERLER(R)(C + 1)
                    End If
                End If
            Next
            ' The separator printed after term R comes before term R + 1, whose second operand has
            ' exponent R. With "-" selected, odd R prints " - " and even R prints " + ", giving a²
            ' - 2ab + b².
            If R < DEGERLER.Count Then
                If ComboBox1.SelectedIndex <> 0 Then
                    If R Mod 2 = 0 Then RTF1 += "\nosupersub  + "
                    If R Mod 2 <> 0 Then RTF1 += "\nosupersub  - "
                Else
                    RTF1 += "\nosupersub  + "
                End If
            ElseIf R = DEGERLER.Count Then
                ' After the last term the text drops back to normal baseline before the closing
                ' brace.
                RTF1 += "\nosupersub"
            End If
        Next

        RTF1 += "} "
        RichTextBox1.Rtf = RTF1
    End Sub

    Private Sub Button3_Click_1(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' The exponent is copied first and OPT23_PASCAL's Button1_Click is then called directly.
        ' This way the form is already filled in when Show makes it visible.
        OPT23_PASCAL.TextBox1.Text = Me.TextBox3.Text
        OPT23_PASCAL.Button1_Click(sender, New System.EventArgs())
        OPT23_PASCAL.Show()
    End Sub

    ''' <summary>
    ''' Builds a fixed, syntax-coloured RTF listing. In its colour table, cf1 is blue for keywords,
    ''' cf3 is black for plain text, cf4 is for type names and cf5 is for strings. Doubled quotes in
    ''' the VB literals produce single quotes in the RTF, and \{ and \\ make braces and backslashes
    ''' appear literally.
    ''' </summary>
    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        Dim SB As New System.Text.StringBuilder
        ' The font table gives f0 (Consolas) to the listing and f1 (Arial) to the trailing empty
        ' paragraph.
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        SB.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        SB.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 OPT24_BINOM\cf3\par")
        SB.AppendLine(" \cf1 Public\cf3  \cf1 Function\cf3  KOMBINASYON(\cf1 ByVal\cf3  d1 \cf1 As\cf3  \cf1 Integer\cf3 , \cf1 ByVal\cf3  d2 \cf1 As\cf3  \cf1 Integer\cf3 )\par")
        SB.AppendLine("  \cf1 Dim\cf3  fak1 \cf1 As\cf3  \cf1 Long\cf3  = 1\par")
        SB.AppendLine("  \cf1 Dim\cf3  fak2 \cf1 As\cf3  \cf1 Long\cf3  = 1\par")
        SB.AppendLine("  \cf1 Dim\cf3  fak3 \cf1 As\cf3  \cf1 Long\cf3  = 1\par")
        SB.AppendLine("  \cf1 For\cf3  c = 2 \cf1 To\cf3  d1 : fak1 *= c : \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  c = 2 \cf1 To\cf3  d2 : fak2 *= c : \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  d3 \cf1 As\cf3  \cf1 Integer\cf3  = d1 - d2\par")
        SB.AppendLine("  \cf1 For\cf3  c = 2 \cf1 To\cf3  d3 : fak3 *= c : \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 Return\cf3  fak1 / fak2 / fak3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        SB.AppendLine("  ComboBox1.Items.Add(\cf5 ""+""\cf3 )\par")
        SB.AppendLine("  ComboBox1.Items.Add(\cf5 ""-""\cf3 )\par")
        SB.AppendLine("  ComboBox1.SelectedIndex = 0\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  ComboBox1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 )\par")
        SB.AppendLine("  RichTextBox1.Text = \cf5 """"\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        SB.AppendLine("  RichTextBox1.Rtf = \cf5 ""\{\\rtf\\fs44 ""\cf3  & TextBox1.Text & \cf5 ""\\super 2""\cf3  & \cf5 ""\}""\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  DEGERLER \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  SATIR \cf1 As\cf3  \cf4 Collection\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  US \cf1 As\cf3  \cf1 Integer\cf3  = TextBox3.Text\par")
        SB.AppendLine("  \cf1 If\cf3  US > 20 \cf1 Then\cf3\par")
        SB.AppendLine("   MsgBox(\cf5 ""HESAPLAYAMAM!""\cf3 , \cf4 MsgBoxStyle\cf3 .Critical)\par")
        SB.AppendLine("   RichTextBox1.Text = \cf5 """"\cf3\par")
        SB.AppendLine("   \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  US1 \cf1 As\cf3  \cf1 Integer\cf3  = US\par")
        SB.AppendLine("  \cf1 Dim\cf3  US2 \cf1 As\cf3  \cf1 Integer\cf3  = 0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  US\par")
        SB.AppendLine("   SATIR = \cf1 New\cf3  \cf4 Collection\cf3\par")
        SB.AppendLine("   SATIR.Add(KOMBINASYON(US, R))\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  h \cf1 As\cf3  \cf1 Char\cf3  \cf1 In\cf3  TextBox1.Text\par")
        SB.AppendLine("    SATIR.Add(h)\par")
        SB.AppendLine("    SATIR.Add(US1)\par")
        SB.AppendLine("   \cf1 Next\cf3\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  h \cf1 As\cf3  \cf1 Char\cf3  \cf1 In\cf3  TextBox2.Text\par")
        SB.AppendLine("    SATIR.Add(h)\par")
        SB.AppendLine("    SATIR.Add(US2)\par")
        SB.AppendLine("   \cf1 Next\cf3\par")
        SB.AppendLine("   US1 -= 1\par")
        SB.AppendLine("   US2 += 1\par")
        SB.AppendLine("   DEGERLER.Add(SATIR)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  RTF1 \cf1 As\cf3  \cf1 String\cf3  = \cf5 ""\{\\rtf\\fs44 ""\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 For\cf3  R = 1 \cf1 To\cf3  DEGERLER.Count\par")
        SB.AppendLine("   \cf1 If\cf3  DEGERLER(R)(1) <> 1 \cf1 Then\cf3  RTF1 += DEGERLER(R)(1) & \cf5 ""  ""\cf3\par")
        SB.AppendLine("   \cf1 For\cf3  C = 2 \cf1 To\cf3  DEGERLER(R).COUNT \cf1 Step\cf3  2\par")
        SB.AppendLine("    \cf1 If\cf3  DEGERLER(R)(C + 1) <> 0 \cf1 Then\cf3\par")
        SB.AppendLine("     RTF1 += \cf5 ""\\nosupersub ""\cf3  & DEGERLER(R)(C)\par")
        SB.AppendLine("     \cf1 If\cf3  DEGERLER(R)(C + 1) <> 1 \cf1 Then\cf3\par")
        SB.AppendLine("      RTF1 += \cf5 ""\\super ""\cf3  & DEGERLER(R)(C + 1)\par")
        SB.AppendLine("     \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("    \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("   \cf1 Next\cf3\par")
        SB.AppendLine("   \cf1 If\cf3  R < DEGERLER.Count \cf1 Then\cf3\par")
        SB.AppendLine("    \cf1 If\cf3  ComboBox1.SelectedIndex <> 0 \cf1 Then\cf3\par")
        SB.AppendLine("     \cf1 If\cf3  R \cf1 Mod\cf3  2 = 0 \cf1 Then\cf3  RTF1 += \cf5 ""\\nosupersub  + ""\cf3\par")
        SB.AppendLine("     \cf1 If\cf3  R \cf1 Mod\cf3  2 <> 0 \cf1 Then\cf3  RTF1 += \cf5 ""\\nosupersub  - ""\cf3\par")
        SB.AppendLine("    \cf1 Else\cf3\par")
        SB.AppendLine("     RTF1 += \cf5 ""\\nosupersub  + ""\cf3\par")
        SB.AppendLine("    \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("   \cf1 ElseIf\cf3  R = DEGERLER.Count \cf1 Then\cf3\par")
        SB.AppendLine("    RTF1 += \cf5 ""\\nosupersub""\cf3\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  RTF1 += \cf5 ""\} ""\cf3\par")
        SB.AppendLine("  RichTextBox1.Rtf = RTF1\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click_1(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par")
        SB.AppendLine("  OPT23_PASCAL.TextBox1.Text = \cf1 Me\cf3 .TextBox3.Text\par")
        SB.AppendLine("  \cf4 OPT23_PASCAL\cf3 .Button1_Click(sender, \cf1 New\cf3  System.\cf4 EventArgs\cf3 ())\par")
        SB.AppendLine("  \cf4 OPT23_PASCAL\cf3 .Show()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        SB.AppendLine("\pard\cf0\highlight0\f1\fs29\par")
        SB.AppendLine("}")
        SB.AppendLine("")

        ' Loads the listing into the viewer, zooms it by 1.7 and suggests a file name for saving.
        ' It stores this form's name in FORM_CALL before showing the viewer.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = SB.ToString
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.7F
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub

End Class
