''' <summary>
''' Demonstrates two loop styles on a form: Button1 runs a bottom-tested Do...Loop While that counts
''' up, and Button2 runs a top-tested While...End While that counts down. Each reads start, end and
''' step values from input boxes and shows the current value on every pass. Escape hides the form. A
''' menu item loads the RTF listing built by KONU01 into the KOD_GÖSTER_RTF form's rich text box and
''' shows that form.
''' </summary>
Public Class opt09
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim GIRIS1 As String = InputBox("İLKDEGER", "UYARI", "5")
        ' InputBox returns an empty string when cancelled, and that fails IsNumeric, so Cancel or
        ' non-numeric text at any prompt leaves the handler before the loop starts.
        If Not IsNumeric(GIRIS1) Then Exit Sub
        Dim GIRIS2 As String = InputBox("SONDEGER", "UYARI", "15")
        If Not IsNumeric(GIRIS2) Then Exit Sub
        Dim GIRIS3 As String = InputBox("ARTIM", "UYARI", "3")
        If Not IsNumeric(GIRIS3) Then Exit Sub
        ' These are implicit String-to-Integer conversions: fractional input passes IsNumeric and
        ' is rounded here, and numbers outside Integer range throw here.
        Dim ILKDEGER As Integer = GIRIS1, SONDEGER As Integer = GIRIS2, ARTIM As Integer = GIRIS3
        ' The test sits at the bottom, so the body runs at least once even when the start is
        ' already at or past the end. With defaults 5, 15, 3 the dialogs show 5, 8, 11 and 14;
        ' then 17 < 15 fails and the loop ends.
        Do
            Dim DEVAM As Integer = MsgBox("ILKDEGER=" & ILKDEGER & Chr(10) & "DEVAM EDİLSİN Mİ?", MsgBoxStyle.YesNoCancel, "DÖNGÜ DEVAM EDİYOR...")
            ' Only Cancel stops early, because Yes and No both fall through to the increment. With
            ' a step of zero or less the value never reaches the end, so only Cancel ends the
            ' loop.
            If DEVAM = MsgBoxResult.Cancel Then Exit Do
            ILKDEGER = ILKDEGER + ARTIM
        Loop While ILKDEGER < SONDEGER
        MsgBox("DO....LOOP DÖNGÜSÜNDEN ÇIKILDI...", MsgBoxStyle.Information)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim GIRIS1 As String = InputBox("İLKDEGER", "UYARI", "15")
        If Not IsNumeric(GIRIS1) Then Exit Sub
        Dim GIRIS2 As String = InputBox("SONDEGER", "UYARI", "7")
        If Not IsNumeric(GIRIS2) Then Exit Sub
        Dim GIRIS3 As String = InputBox("ARTIM", "UYARI", "3")
        If Not IsNumeric(GIRIS3) Then Exit Sub
        Dim ILKDEGER As Integer = GIRIS1, SONDEGER As Integer = GIRIS2, AZALT As Integer = GIRIS3
        ' The test comes before each pass, so no dialog appears when the start is not above the
        ' end. With defaults 15, 7, 3 the dialogs show 15, 12 and 9; then 6 > 7 fails.
        While ILKDEGER > SONDEGER
            Dim DEVAM As Integer = MsgBox("ILKDEGER=" & ILKDEGER & Chr(10) & "DEVAM EDİLSİN Mİ?", MsgBoxStyle.YesNoCancel, "DÖNGÜ DEVAM EDİYOR...")
            If DEVAM = MsgBoxResult.Cancel Then Exit While
            ILKDEGER = ILKDEGER - AZALT
        End While
        MsgBox("WHILE....END WHILE  DÖNGÜSÜNDEN ÇIKILDI...", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Key code 27 is Escape. Hide keeps the form instance alive so it can be shown again with its
    ''' state. The form only sees keys pressed while a button has focus if KeyPreview is on.
    ''' </summary>
    Private Sub opt09_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        REM FORM-PROPERTIES KEYPREVIEW=TRUE SEÇİLMELİDİR
        If e.KeyCode = 27 Then Hide()
    End Sub
    ''' <summary>
    ''' Returns, as an untyped Object, an RTF document that lists the form's handlers as colored
    ''' Consolas text for a RichTextBox.
    ''' </summary>
    Public Function KONU01()
        Dim KONU001 As String
        KONU001 = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset0 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}" & _
"{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}" & _
"\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 opt09\cf3\par" & _
"  \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par" & _
"   \cf1 Dim\cf3  ILKDEGER \cf1 As\cf3  \cf1 Integer\cf3  = InputBox(\cf5 ""\f1\u304?\f0 LKDEGER""\cf3 , \cf5 ""UYARI""\cf3 , \cf5 ""5""\cf3 )\par" & _
"   \cf1 Dim\cf3  SONDEGER \cf1 As\cf3  \cf1 Integer\cf3  = InputBox(\cf5 ""SONDEGER""\cf3 , \cf5 ""UYARI""\cf3 , \cf5 ""15""\cf3 )\par" & _
"   \cf1 Dim\cf3  ARTIM \cf1 As\cf3  \cf1 Integer\cf3  = InputBox(\cf5 ""ARTIM""\cf3 , \cf5 ""UYARI""\cf3 , \cf5 ""3""\cf3 )\par" & _
"   \cf1 Do\cf3\par" & _
"    \cf1 Dim\cf3  DEVAM \cf1 As\cf3  \cf1 Integer\cf3  = MsgBox(\cf5 ""ILKDEGER=""\cf3  & ILKDEGER & Chr(10) & \cf5 ""DEVAM ED\f1\u304?\f0 LS\f1\u304?\f0 N M\f1\u304?\f0 ?""\cf3 , \cf4 MsgBoxStyle\cf3 .YesNoCancel, \cf5 ""D\f2\'d6\f0 NG\f2\'dc\f0  DEVAM ED\f1\u304?\f0 YOR...""\cf3 )\par" & _
"    \cf1 If\cf3  DEVAM = \cf4 MsgBoxResult\cf3 .Cancel \cf1 Then\cf3  \cf1 Exit Do\cf3\par" & _
"    ILKDEGER = ILKDEGER + ARTIM\par" & _
"   \cf1 Loop\cf3  \cf1 While\cf3  ILKDEGER < SONDEGER\par" & _
"   MsgBox(\cf5 ""DO....LOOP D\f2\'d6\f0 NG\f2\'dc\f0 S\f2\'dc\f0 NDEN \f2\'c7\f0 IKILDI...""\cf3 , \cf4 MsgBoxStyle\cf3 .Information)\par" & _
"  \cf1 End\cf3  \cf1 Sub\cf3\par " & _
"\par" & _
"  \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par" & _
"   \cf1 Dim\cf3  ILKDEGER \cf1 As\cf3  \cf1 Integer\cf3  = InputBox(\cf5 ""\f1\u304?\f0 LKDEGER""\cf3 , \cf5 ""UYARI""\cf3 , \cf5 ""15""\cf3 )\par" & _
"   \cf1 Dim\cf3  SONDEGER \cf1 As\cf3  \cf1 Integer\cf3  = InputBox(\cf5 ""SONDEGER""\cf3 , \cf5 ""UYARI""\cf3 , \cf5 ""7""\cf3 )\par" & _
"   \cf1 Dim\cf3  AZALT \cf1 As\cf3  \cf1 Integer\cf3  = InputBox(\cf5 ""ARTIM""\cf3 , \cf5 ""UYARI""\cf3 , \cf5 ""3""\cf3 )\par" & _
"   \cf1 While\cf3  ILKDEGER > SONDEGER\par" & _
"    \cf1 Dim\cf3  DEVAM \cf1 As\cf3  \cf1 Integer\cf3  = MsgBox(\cf5 ""ILKDEGER=""\cf3  & ILKDEGER & Chr(10) & \cf5 ""DEVAM ED\f1\u304?\f0 LS\f1\u304?\f0 N M\f1\u304?\f0 ?""\cf3 , \cf4 MsgBoxStyle\cf3 .YesNoCancel, \cf5 ""D\f2\'d6\f0 NG\f2\'dc\f0  DEVAM ED\f1\u304?\f0 YOR...""\cf3 )\par" & _
"    \cf1 If\cf3  DEVAM = \cf4 MsgBoxResult\cf3 .Cancel \cf1 Then\cf3  \cf1 Exit While\cf3\par" & _
"    ILKDEGER = ILKDEGER - AZALT\par" & _
"   \cf1 End\cf3  \cf1 While\cf3\par" & _
"   MsgBox(\cf5 ""WHILE....END WHILE  D\f2\'d6\f0 NG\f2\'dc\f0 S\f2\'dc\f0 NDEN \f2\'c7\f0 IKILDI...""\cf3 , \cf4 MsgBoxStyle\cf3 .Information)\par" & _
"  \cf1 End\cf3  \cf1 Sub\cf3\par " & _
"\par" & _
"  \cf1 Private\cf3  \cf1 Sub\cf3  opt09_KeyDown(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.Windows.Forms.\cf4 KeyEventArgs\cf3 ) \cf1 Handles\cf3  \cf1 Me\cf3 .KeyDown\par" & _
"   \cf6 REM FORM-PROPERTIES KEYPREVIEW=TRUE SE\f2\'c7\f1\u304?\f0 LMEL\f1\u304?\f0 D\f1\u304?\f0 R\cf3\par" & _
"   \cf1 If\cf3  e.KeyCode = 27 \cf1 Then\cf3  Hide()\par" & _
"  \cf1 End\cf3  \cf1 Sub\cf3\par " & _
"\cf1 End\cf3  \cf1 Class\cf3\par " & _
"\pard\cf0\highlight0\f3\fs29\par " & _
"}"

        Return KONU001
    End Function

    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        ' The RTF is assigned before Show on the default instance of KOD_GÖSTER_RTF. The zoom, the
        ' save file name and FORM_CALL, which holds this form's Name, are reset on that same
        ' instance on every click.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.3
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "DO LOOP.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
