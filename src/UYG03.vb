' Fills a list box with every number of the form 2^n − 1 up to 500, clears it on demand, and can
' show a colour-coded RTF listing of source code. The listing handler builds the RTF text line by
' line, loads it into KOD_GÖSTER_RTF's rich text box, sets the zoom, default save name and
' FORM_CALL, then shows that form.
Imports System.Text

Public Class UYG03
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim SAYI As Long = 1
        ListBox1.Items.Clear()
        ' The seed 1 is added before the loop, since the loop only adds values it has just
        ' computed.
        ListBox1.Items.Add(SAYI)
        While (SAYI <= 500)
            ' Doubling and adding one keeps each value one less than a power of two: 1, 3, 7, 15,
            ' 31, 63, 127, 255, 511.
            SAYI = SAYI * 2 + 1
            ' The loop test runs before the new value is computed, so the last step yields 511;
            ' this check keeps it out, leaving eight items ending at 255.
            If SAYI <= 500 Then ListBox1.Items.Add(SAYI)
        End While
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ListBox1.Items.Clear()
    End Sub

    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        Dim rtf As New StringBuilder
        ' The header, font table and colour table must come first; colour 0 is left as the
        ' default, so cf1 to cf4 map in order to the RGB entries, and cf1 (pure blue) marks
        ' keywords.
        rtf.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}}")
        rtf.AppendLine("{\colortbl ;\red0\green0\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        rtf.AppendLine("\viewkind4\uc1\pard\cf1\f0\fs19 Public\cf2  \cf1 Class\cf2  \cf3 UYG03\cf2\par")
        rtf.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button1.Click\par")
        rtf.AppendLine("  \cf1 Dim\cf2  SAYI \cf1 As\cf2  \cf1 Long\cf2  = 1\par")
        rtf.AppendLine("  ListBox1.Items.Clear()\par")
        rtf.AppendLine("  ListBox1.Items.Add(SAYI)\par")
        rtf.AppendLine("  \cf1 While\cf2  SAYI <= 500\par")
        rtf.AppendLine("   SAYI = SAYI * 2 + 1\par")
        rtf.AppendLine("   \cf1 If\cf2  SAYI <= 500 \cf1 Then\cf2  ListBox1.Items.Add(SAYI)\par")
        rtf.AppendLine("  \cf1 End\cf2  \cf1 While\cf2\par")
        rtf.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        rtf.AppendLine("\par")
        rtf.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button2_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button2.Click\par")
        rtf.AppendLine("  ListBox1.Items.Clear()\par")
        rtf.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        rtf.AppendLine("\par")
        rtf.AppendLine("\cf1 End\cf2  \cf1 Class\cf2\par")
        rtf.AppendLine("\cf1 Public\cf2  \cf1 Class\cf2  \cf3 UYG02\cf2\par")
        rtf.AppendLine(" \cf1 Private\cf2  \cf1 Sub\cf2  Button1_Click(\cf1 ByVal\cf2  sender \cf1 As\cf2  System.Object, \cf1 ByVal\cf2  e \cf1 As\cf2  System.EventArgs) \cf1 Handles\cf2  Button1.Click\par")
        ' Doubled quotes inside the VB literal put a single quote character into the RTF text.
        rtf.AppendLine("  \cf1 Dim\cf2  K \cf1 As\cf2  \cf1 Double\cf2  = InputBox(\cf4 ""K:""\cf2 )\par")
        rtf.AppendLine("  \cf1 Dim\cf2  L \cf1 As\cf2  \cf1 Double\cf2  = InputBox(\cf4 ""L:""\cf2 )\par")
        rtf.AppendLine("  \cf1 Dim\cf2  M \cf1 As\cf2  \cf1 Double\cf2  = InputBox(\cf4 ""M:""\cf2 )\par")
        rtf.AppendLine("  \cf1 Dim\cf2  ORTALAMA \cf1 As\cf2  \cf1 Double\cf2  = (K + L + M) / 3\par")
        rtf.AppendLine("  MsgBox(\cf4 ""ORTALAMA=""\cf2  & ORTALAMA)\par")
        rtf.AppendLine(" \cf1 End\cf2  \cf1 Sub\cf2\par")
        rtf.AppendLine("\par")
        rtf.AppendLine("\cf1 End\cf2  \cf1 Class\par")
        ' This brace closes the group opened by the header.
        rtf.AppendLine("}")
        rtf.AppendLine("")
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = rtf.ToString
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.5
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' FORM_CALL gets this form's name for the display form to use.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
