Option Strict On
''' <summary>
''' The form's two handlers share no state: the button classifies a triangle from two entered
''' angles, and the menu item fills the KOD_GÖSTER_RTF form with a formatted code listing.
''' </summary>
Public Class UYG10

    ''' <summary>
    ''' The result is a type by angles. Equal angles face equal sides, so which angles are equal
    ''' decides the side-based category in the message.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Cancel or non-numeric text ends the handler without a result; the decimal separator
        ' follows the current culture.
        Dim AÇI1 As Double
        Dim AÇI2 As Double
        If Not Double.TryParse(InputBox("AÇI1:"), AÇI1) OrElse Not Double.TryParse(InputBox("AÇI2:"), AÇI2) Then
            Exit Sub
        End If

        ' Each angle must be positive and the two must sum below 180 so the third one stays positive.
        If AÇI1 <= 0 OrElse AÇI2 <= 0 OrElse AÇI1 + AÇI2 >= 180 Then
            MsgBox("BÖYLE BİR ÜÇGEN YOKTUR!")
            Exit Sub
        End If

        ' This is safe to derive only after the check above, which keeps it above zero. For 60 and
        ' 60 it gives 60; for 50 and 80 it gives 50.
        Dim AÇI3 As Double = 180 - AÇI1 - AÇI2

        ' Equality is exact Double comparison, so the angles must match exactly. Entering 60 and
        ' 60 yields 60 for the third angle and lands here.
        If AÇI1 = AÇI2 And AÇI1 = AÇI3 Then
            MsgBox("EŞ KENAR ÜÇGENDİR")
        ElseIf AÇI1 = AÇI2 And AÇI1 <> AÇI3 Then
            MsgBox("İKİZ KENAR ÜÇGENDİR")
        ElseIf AÇI1 = AÇI3 And AÇI1 <> AÇI2 Then
            MsgBox("İKİZ KENAR ÜÇGENDİR")
        ElseIf AÇI2 = AÇI3 And AÇI1 <> AÇI3 Then
            MsgBox("İKİZ KENAR ÜÇGENDİR")
        Else
            MsgBox("ÇEŞİTKENAR ÜÇGENDİR")
        End If
    End Sub

    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        ' The RTF is assembled line by line: a font table, then a colour table whose entries the
        ' \cf codes select, then one \par-terminated paragraph per listed source line.
        Dim RTF As New System.Text.StringBuilder
        RTF.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        RTF.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        RTF.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 UYG10\cf3\par")
        RTF.AppendLine("\par")
        RTF.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        RTF.AppendLine("  \cf1 Dim\cf3  A\f1\'c7\f0 I1 \cf1 As\cf3  \cf1 Double\cf3  = InputBox(\cf5 ""A\f1\'c7\f0 I1:""\cf3 )\par")
        RTF.AppendLine("  \cf1 Dim\cf3  A\f1\'c7\f0 I2 \cf1 As\cf3  \cf1 Double\cf3  = InputBox(\cf5 ""A\f1\'c7\f0 I2:""\cf3 )\par")
        RTF.AppendLine("\par")
        RTF.AppendLine("  \cf1 If\cf3  A\f1\'c7\f0 I1 + A\f1\'c7\f0 I2 >= 180 \cf1 Then\cf3\par")
        RTF.AppendLine("   MsgBox(\cf5 ""B\f1\'d6\f0 YLE B\f2\u304?\f0 R \f1\'dc\'c7\f0 GEN YOKTUR!""\cf3 )\par")
        RTF.AppendLine("   \cf1 Exit Sub\cf3\par")
        RTF.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        RTF.AppendLine("\par")
        RTF.AppendLine("  \cf1 Dim\cf3  A\f1\'c7\f0 I3 \cf1 As\cf3  \cf1 Double\cf3  = 180 - A\f1\'c7\f0 I1 - A\f1\'c7\f0 I2\par")
        RTF.AppendLine("\par")
        RTF.AppendLine("  \cf1 If\cf3  A\f1\'c7\f0 I1 = A\f1\'c7\f0 I2 \cf1 And\cf3  A\f1\'c7\f0 I1 = A\f1\'c7\f0 I3 \cf1 Then\cf3\par")
        RTF.AppendLine("   MsgBox(\cf5 ""E\f2\'aa\f0  KENAR \f1\'dc\'c7\f0 GEND\f2\u304?\f0 R""\cf3 )\par")
        RTF.AppendLine("  \cf1 ElseIf\cf3  A\f1\'c7\f0 I1 = A\f1\'c7\f0 I2 \cf1 And\cf3  A\f1\'c7\f0 I1 <> A\f1\'c7\f0 I3 \cf1 Then\cf3\par")
        RTF.AppendLine("   MsgBox(\cf5 ""\f2\u304?\f0 K\f2\u304?\f0 Z KENAR \f1\'dc\'c7\f0 GEND\f2\u304?\f0 R""\cf3 )\par")
        RTF.AppendLine("  \cf1 ElseIf\cf3  A\f1\'c7\f0 I1 = A\f1\'c7\f0 I3 \cf1 And\cf3  A\f1\'c7\f0 I1 <> A\f1\'c7\f0 I2 \cf1 Then\cf3\par")
        RTF.AppendLine("   MsgBox(\cf5 ""\f2\u304?\f0 K\f2\u304?\f0 Z KENAR \f1\'dc\'c7\f0 GEND\f2\u304?\f0 R""\cf3 )\par")
        RTF.AppendLine("  \cf1 ElseIf\cf3  A\f1\'c7\f0 I2 = A\f1\'c7\f0 I3 \cf1 And\cf3  A\f1\'c7\f0 I1 <> A\f1\'c7\f0 I3 \cf1 Then\cf3\par")
        RTF.AppendLine("   MsgBox(\cf5 ""\f2\u304?\f0 K\f2\u304?\f0 Z KENAR \f1\'dc\'c7\f0 GEND\f2\u304?\f0 R""\cf3 )\par")
        RTF.AppendLine("  \cf1 Else\cf3\par")
        RTF.AppendLine("   MsgBox(\cf5 ""\f1\'c7\f0 E\f2\'aa\u304?\f0 TKENAR \f1\'dc\'c7\f0 GEND\f2\u304?\f0 R""\cf3 )\par")
        RTF.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        RTF.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        RTF.AppendLine("\par")
        RTF.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        RTF.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        RTF.AppendLine("}")
        RTF.AppendLine()
        ' The form is used through its default instance. Assigning Rtf makes the RichTextBox parse
        ' the string, and malformed RTF raises an exception at this point.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = RTF.ToString
        ' The zoom, save file name and FORM_CALL are all set before Show, so the listing appears
        ' already enlarged by half, with its fields in place.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.5
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
