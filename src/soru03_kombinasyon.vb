''' <summary>
''' Computes the binomial coefficient C(n,k) from TextBox1 (n) and TextBox2 (k) and writes it to
''' TextBox3. Button1_Click lists the factors of n! and of k!·(n-k)!, cancels common divisors
''' between the two lists, and divides the remaining products. The other handler builds a
''' colour-coded RTF copy of that handler's source and shows it on the KOD_GÖSTER_RTF form.
''' </summary>
Public Class soru03_kombinasyon

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        Dim DIZI1 As New ArrayList
        Dim DIZI2 As New ArrayList
        ' k items cannot be chosen from fewer than k: C(n,k) = 0. Left to the products below, a
        ' large k would overflow them.
        If CDbl(TextBox2.Text) > CDbl(TextBox1.Text) Then TextBox3.Text = "0" : Exit Sub

        ' DIZI1 holds the factors 2..n of n!; 1 is left out because it does not change the
        ' product.
        For S As Long = 2 To TextBox1.Text : DIZI1.Add(S) : Next
        ' DIZI2 collects the factors of k! and then of (n-k)!, so together they form the
        ' denominator; k = 0 or 1 adds nothing here.
        For S As Long = 2 To TextBox2.Text : DIZI2.Add(S) : Next
        For S As Long = 2 To (TextBox1.Text - TextBox2.Text) : DIZI2.Add(S) : Next


        ' Trial divisors up to n are enough because no entry exceeds n. For n=5, k=2:
        ' DIZI1=[2,3,4,5] and DIZI2=[2,2,3]. Dividing by 2 gives [1,3,2,5] and [1,1,3], and
        ' dividing by 3 then leaves DIZI2 all ones.
        For BOL = 2 To CDbl(TextBox1.Text)
            Dim BOLUMVAR = 1
            ' Passes repeat while any pair was divided, because a halved entry such as 4→2 can
            ' share BOL with another entry again.
            Do While BOLUMVAR = 1
                BOLUMVAR = 0
                For D1 = 0 To DIZI1.Count - 1
                    For D2 = 0 To DIZI2.Count - 1
                        If DIZI1(D1) Mod BOL = 0 And DIZI2(D2) Mod BOL = 0 Then
                            BOLUMVAR = 1
                            DIZI1(D1) /= BOL
                            DIZI2(D2) /= BOL
                        End If
                    Next
                Next
            Loop
        Next

        Dim ÇARPIM1 As Long = 1
        ' Cancellation keeps this product far smaller than n! itself, which delays Long overflow
        ' for larger n.
        For C = 0 To DIZI1.Count - 1
            ÇARPIM1 *= CLng(DIZI1(C))
        Next

        Dim ÇARPIM2 As Long = 1
        For C = 0 To DIZI2.Count - 1
            ÇARPIM2 *= DIZI2(C)
        Next

        ' The backslash is integer division. In the 5,2 trace it is 10 \ 1 = 10.
        Dim SONUÇ As String = ÇARPIM1 \ ÇARPIM2
        TextBox3.Text = SONUÇ

    End Sub

    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        ' Builds an RTF document that displays Button1_Click's code with syntax colouring.
        Dim kod As New Text.StringBuilder

        kod.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' The \cf1, \cf3 and \cf4 codes below select entries from this colour table for keywords,
        ' plain text and type names. \highlight2 selects the white background.
        kod.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;}")
        kod.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 soru03_kombinasyon\cf3\par")
        kod.AppendLine("\par")
        ' These lines are handwritten to match Button1_Click line for line, so any change there
        ' must be copied here by hand. Inside a VB string "\\" is an RTF escape that shows one
        ' backslash.
        kod.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        kod.AppendLine("  \cf1 Dim\cf3  DIZI1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        kod.AppendLine("  \cf1 Dim\cf3  DIZI2 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        kod.AppendLine("  \cf1 If\cf3  \cf1 CDbl\cf3 (TextBox2.Text) > \cf1 CDbl\cf3 (TextBox1.Text) \cf1 Then\cf3  TextBox3.Text = ""0"" : \cf1 Exit\cf3  \cf1 Sub\cf3\par")
        kod.AppendLine("  \cf1 For\cf3  S \cf1 As\cf3  \cf1 Long\cf3  = 2 \cf1 To\cf3  TextBox1.Text : DIZI1.Add(S) : \cf1 Next\cf3\par")
        kod.AppendLine("  \cf1 For\cf3  S \cf1 As\cf3  \cf1 Long\cf3  = 2 \cf1 To\cf3  TextBox2.Text : DIZI2.Add(S) : \cf1 Next\cf3\par")
        kod.AppendLine("  \cf1 For\cf3  S \cf1 As\cf3  \cf1 Long\cf3  = 2 \cf1 To\cf3  (TextBox1.Text - TextBox2.Text) : DIZI2.Add(S) : \cf1 Next\cf3\par")
        kod.AppendLine("\par")
        kod.AppendLine("\par")
        kod.AppendLine("  \cf1 For\cf3  BOL = 2 \cf1 To\cf3  \cf1 CDbl\cf3 (TextBox1.Text)\par")
        kod.AppendLine("   \cf1 Dim\cf3  BOLUMVAR = 1\par")
        kod.AppendLine("   \cf1 Do\cf3  \cf1 While\cf3  BOLUMVAR = 1\par")
        kod.AppendLine("    BOLUMVAR = 0\par")
        kod.AppendLine("    \cf1 For\cf3  D1 = 0 \cf1 To\cf3  DIZI1.Count - 1\par")
        kod.AppendLine("     \cf1 For\cf3  D2 = 0 \cf1 To\cf3  DIZI2.Count - 1\par")
        kod.AppendLine("      \cf1 If\cf3  DIZI1(D1) \cf1 Mod\cf3  BOL = 0 \cf1 And\cf3  DIZI2(D2) \cf1 Mod\cf3  BOL = 0 \cf1 Then\cf3\par")
        kod.AppendLine("       BOLUMVAR = 1\par")
        kod.AppendLine("       DIZI1(D1) /= BOL\par")
        kod.AppendLine("       DIZI2(D2) /= BOL\par")
        kod.AppendLine("      \cf1 End\cf3  \cf1 If\cf3\par")
        kod.AppendLine("     \cf1 Next\cf3\par")
        kod.AppendLine("    \cf1 Next\cf3\par")
        kod.AppendLine("   \cf1 Loop\cf3\par")
        kod.AppendLine("  \cf1 Next\cf3\par")
        kod.AppendLine("\par")
        kod.AppendLine("  \cf1 Dim\cf3  \f1\'c7\f0 ARPIM1 \cf1 As\cf3  \cf1 Long\cf3  = 1\par")
        kod.AppendLine("  \cf1 For\cf3  C = 0 \cf1 To\cf3  DIZI1.Count - 1\par")
        kod.AppendLine("   \f1\'c7\f0 ARPIM1 *= \cf1 CLng\cf3 (DIZI1(C))\par")
        kod.AppendLine("  \cf1 Next\cf3\par")
        kod.AppendLine("\par")
        kod.AppendLine("  \cf1 Dim\cf3  \f1\'c7\f0 ARPIM2 \cf1 As\cf3  \cf1 Long\cf3  = 1\par")
        kod.AppendLine("  \cf1 For\cf3  C = 0 \cf1 To\cf3  DIZI2.Count - 1\par")
        kod.AppendLine("   \f1\'c7\f0 ARPIM2 *= DIZI2(C)\par")
        kod.AppendLine("  \cf1 Next\cf3\par")
        kod.AppendLine("\par")
        kod.AppendLine("  \cf1 Dim\cf3  SONU\f1\'c7\f0  \cf1 As\cf3  \cf1 String\cf3  = \f1\'c7\f0 ARPIM1 \\ \f1\'c7\f0 ARPIM2\par")
        kod.AppendLine("  TextBox3.Text = SONU\f1\'c7\f0\par")
        kod.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        kod.AppendLine("\par")
        kod.AppendLine("\par")
        kod.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        kod.AppendLine("\pard\cf0\highlight0\f2\fs29\par")
        kod.AppendLine("}")
        kod.AppendLine("")

        ' Hands the RTF, a zoom level, a default save name and this form's name to the viewer form
        ' before showing it.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = kod.ToString
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.4
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub

End Class
