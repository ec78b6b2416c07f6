''' <summary>
''' Handles four buttons that each ask for a value with InputBox, stop when IsNumeric rejects the
''' text, convert it to Integer and report a classification with MsgBox. The four tests are
''' If/ElseIf digit-count ranges, Choose picking a word by position, Select Case ranges, and an
''' odd/even test with Mod. The handlers share no fields, so each click reads and uses only its own
''' input. Escape hides the form, and a menu item loads the RTF text returned by KONU01 into the
''' KOD_GÖSTER_RTF form and shows it.
''' </summary>
Public Class opt07

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' InputBox returns a String that is converted to Integer implicitly; Cancel (an empty
        ' string) or non-numeric text ends the handler here. The default answer is a rounded
        ' random number in 0 to 9999.
        Dim GIRIS As String = InputBox("BİR RAKAM GİRİNİZ", "UYARI", System.Math.Round(Rnd() * 9999))
        If Not IsNumeric(GIRIS) Then Exit Sub
        ' The implicit String-to-Integer conversion rounds to the nearest whole number, with ties
        ' going to the even one, so "2.5" becomes 2 and "3.5" becomes 4. Numeric text outside the
        ' Integer range passes IsNumeric but throws OverflowException here.
        Dim Number As Integer = GIRIS

        ' Any value from -9 to 9, including zero, takes this first branch.
        If Number > -10 And Number < 10 Then
            MsgBox("RAKAM BİR BASAMAKLI")
        ElseIf Number > -100 And Number < 100 Then
            ' The ranges are symmetric around zero, so digit count follows magnitude: 42 and -42
            ' both land here, and -150 falls through to the Else branch.
            MsgBox("RAKAM İKİ BASAMAKLI")
        Else
            MsgBox("RAKAM ÜÇ VEYA DAHA FAZLA BASAMAKLI")
        End If

        ' This check runs for every input, whatever branch ran above. Only exactly 1 takes the
        ' first message; 0 and negatives take the last message.
        If Number = 1 Then MsgBox("RAKAM BİRDİR") Else MsgBox(IIf(Number > 1, "RAKAM BİRDEN FAZLADIR", "RAKAM BİRDEN KÜÇÜKTÜR"))
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim GIRIS As String = InputBox("1,2 VEYA 3 YAZINIZ", "UYARI", "1")
        If Not IsNumeric(GIRIS) Then Exit Sub
        ' The same rounding applies as in Button1, so "2.7" becomes 3.
        Dim SEC As Integer = GIRIS
        ' Choose is 1-based, so 1, 2 and 3 pick the three words in order. Any other index, such as
        ' 0 or 4, makes Choose return Nothing, and the message box then shows no text.
        Dim GetChoice As String = Choose(SEC, "ELMA", "APPLE", "POMME")
        MsgBox(GetChoice)

    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim GIRIS As String = InputBox("BİR RAKAM GİRİNİZ", "UYARI", "8")
        If Not IsNumeric(GIRIS) Then Exit Sub
        ' Decimal input is rounded before the Select runs, so "5.5" becomes 6 and takes the 6, 7,
        ' 8 case instead of 1 To 5.
        Dim Number As Integer = GIRIS
        Select Case Number    ' Evaluate Number.
            Case 1 To 5
                MsgBox("RAKAM 1 İLE 5 ARASINDA")
            Case 6, 7, 8    ' Number between 6 and 8.
                MsgBox("RAKAM 6 İLE 8 ARASINDA")
            ' Only 9 and 10 match here; 0, negatives and 11 or more reach Case Else.
            Case 9 To 10
                MsgBox("RAKAM 8 DEN BÜYÜK")
            Case Else    ' Other values.
                MsgBox("RAKAM 1 İLE 10 ARASINDA DEĞİL")
        End Select
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim GIRIS As String = InputBox("BİR TAMSAYI YAZINIZ", "UYARI", "47")
        If Not IsNumeric(GIRIS) Then Exit Sub
        ' "4.5" rounds to 4 here and is reported as even.
        Dim RAKAM As Integer = GIRIS
        ' Mod keeps the sign of the dividend, so -3 Mod 2 is -1, which is not 0 and gives TEK,
        ' while -4 Mod 2 is 0 and gives ÇİFT. Comparing with zero therefore classifies negative
        ' numbers correctly.
        MsgBox(IIf(RAKAM Mod 2 = 0, "ÇİFT", "TEK"))
    End Sub

    Private Sub opt07_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        'FORM-PROPERTIES KEYPREVIEW=TRUE SEÇİLMELİDİR
        If e.KeyCode = 27 Then Hide()
    End Sub

    ''' <summary>
    ''' No return type is declared, so the function returns Object. The caller assigns the result
    ''' straight to a RichTextBox Rtf property, which needs it to be valid RTF text.
    ''' </summary>
    Public Function KONU01()
        ' The string is a complete RTF document with a font table and color table; the \cfN
        ' switches color each token of a code listing. Doubled quotes inside the literal become
        ' single quotes in the RTF.
        Dim PROG_CODE As String = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset0 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 opt07\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par   \cf1 Dim\cf3  Number \cf1 As\cf3  \cf1 Integer\cf3  = InputBox(\cf5 ""B\f1\u304?\f0 R RAKAM G\f1\u304?\f0 R\f1\u304?\f0 N\f1\u304?\f0 Z""\cf3 , \cf5 ""UYARI""\cf3 , System.\cf4 Math\cf3 .Round(Rnd() * 9999))\par \par   \cf1 If\cf3  Number > -10 \cf1 And\cf3  Number < 10 \cf1 Then\cf3\par    MsgBox(\cf5 ""RAKAM B\f1\u304?\f0 R BASAMAKLI""\cf3 )\par   \cf1 ElseIf\cf3  Number > -100 \cf1 And\cf3  Number < 100 \cf1 Then\cf3\par    MsgBox(\cf5 ""RAKAM \f1\u304?\f0 K\f1\u304?\f0  BASAMAKLI""\cf3 )\par   \cf1 Else\cf3\par    MsgBox(\cf5 ""RAKAM \f2\'dc\'c7\f0  VEYA DAHA FAZLA BASAMAKLI""\cf3 )\par   \cf1 End\cf3  \cf1 If\cf3\par \par   \cf1 If\cf3  Number = 1 \cf1 Then\cf3  MsgBox(\cf5 ""RAKAM B\f1\u304?\f0 RD\f1\u304?\f0 R""\cf3 ) \cf1 Else\cf3  MsgBox(IIf(Number > 1, \cf5 ""RAKAM B\f1\u304?\f0 RDEN FAZLADIR""\cf3 , \cf5 ""RAKAM B\f1\u304?\f0 RDEN K\f2\'dc\'c7\'dc\f0 KT\f2\'dc\f0 R""\cf3 ))\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par   \cf1 Dim\cf3  SEC \cf1 As\cf3  \cf1 Integer\cf3  = InputBox(\cf5 ""1,2 VEYA 3 YAZINIZ""\cf3 , \cf5 ""UYARI""\cf3 , \cf5 ""1""\cf3 )\par   \cf1 Dim\cf3  GetChoice \cf1 As\cf3  \cf1 String\cf3  = Choose(SEC, \cf5 ""ELMA""\cf3 , \cf5 ""APPLE""\cf3 , \cf5 ""POMME""\cf3 )\par   MsgBox(GetChoice)\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par   \cf1 Dim\cf3  Number \cf1 As\cf3  \cf1 Integer\cf3  = InputBox(\cf5 ""B\f1\u304?\f0 R RAKAM G\f1\u304?\f0 R\f1\u304?\f0 N\f1\u304?\f0 Z""\cf3 , \cf5 ""UYARI""\cf3 , \cf5 ""8""\cf3 )\par   \cf1 Select\cf3  \cf1 Case\cf3  Number   \cf6 ' Evaluate Number.\cf3\par    \cf1 Case\cf3  1 \cf1 To\cf3  5\par     MsgBox(\cf5 ""RAKAM 1 \f1\u304?\f0 LE 5 ARASINDA""\cf3 )\par    \cf1 Case\cf3  6, 7, 8   \cf6 ' Number between 6 and 8.\cf3\par     MsgBox(\cf5 ""RAKAM 6 \f1\u304?\f0 LE 8 ARASINDA""\cf3 )\par    \cf1 Case\cf3  9 \cf1 To\cf3  10\par     MsgBox(\cf5 ""RAKAM 8 DEN B\f2\'dc\f0 Y\f2\'dc\f0 K""\cf3 )\par    \cf1 Case Else\cf3    \cf6 ' Other values.\cf3\par     MsgBox(\cf5 ""RAKAM 1 \f1\u304?\f0 LE 10 ARASINDA DE\f1\u286?\u304?\f0 L""\cf3 )\par   \cf1 End\cf3  \cf1 Select\cf3\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  Button4_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button4.Click\par   \cf1 Dim\cf3  RAKAM \cf1 As\cf3  \cf1 Integer\cf3  = InputBox(\cf5 ""B\f1\u304?\f0 R TAMSAYI YAZINIZ""\cf3 , \cf5 ""UYARI""\cf3 , \cf5 ""47""\cf3 )\par   MsgBox(IIf(RAKAM \cf1 Mod\cf3  2 = 0, \cf5 ""\f2\'c7\f1\u304?\f0 FT""\cf3 , \cf5 ""TEK""\cf3 ))\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par  \cf1 Private\cf3  \cf1 Sub\cf3  opt07_KeyDown(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.Windows.Forms.\cf4 KeyEventArgs\cf3 ) \cf1 Handles\cf3  \cf1 Me\cf3 .KeyDown\par   \cf6 REM FORM-PROPERTIES KEYPREVIEW=TRUE SE\f2\'c7\f1\u304?\f0 LMEL\f1\u304?\f0 D\f1\u304?\f0 R\cf3\par   \cf1 If\cf3  e.KeyCode = 27 \cf1 Then\cf3  Hide()\par  \cf1 End\cf3  \cf1 Sub\cf3\par \par \cf1 End\cf3  \cf1 Class\cf3\par \pard\cf0\highlight0\f3\fs29\par }"
        Return PROG_CODE
    End Function

    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        ' Rtf is assigned first so the content is loaded before the zoom and save settings are
        ' applied. Each setting is made on the shared default instance of KOD_GÖSTER_RTF.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.4
        ' This only presets the name the save dialog offers; nothing is saved here.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "IF THEN ELSE.DOC"
        ' This passes the calling form's Name to KOD_GÖSTER_RTF. How that form uses the value is
        ' not shown here.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub

End Class
