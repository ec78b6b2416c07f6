''' <summary>
''' Asks for two side lengths of a right triangle through input boxes, then computes the hypotenuse,
''' perimeter and area and shows each in its own message box. The menu handler puts the RTF text
''' that KONU01 builds into the RichTextBox on KOD_GÖSTER_RTF. It also sets that form's zoom,
''' default save name and FORM_CALL, then shows it.
''' </summary>
Public Class DIKUCGEN_INPUTBOX

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' A cancelled or non-numeric entry makes CSng throw; that line is skipped, Err.Number is
        ' set, and the sub ends before any message box appears.
        On Error Resume Next
        ' All five values are Single, so the Double that Math.Sqrt returns is narrowed when
        ' stored.
        Dim A, B, HIPOTENUS, ÇEVRE, ALAN As Single

        ' The prompts start with 3 and 4 filled in, so accepting both defaults gives a hypotenuse
        ' of 5, a perimeter of 12 and an area of 6.
        A = CSng(InputBox("A DEĞERİNİ GİRİNİZ", "UYARI", 3))
        ' Each input is checked as soon as it is read, so a bad A never shows a second prompt.
        If Err.Number <> 0 Then Exit Sub
        B = CSng(InputBox("B DEĞERİNİ GİRİNİZ", "UYARI", 4))
        If Err.Number <> 0 Then Exit Sub

        HIPOTENUS = Math.Sqrt(A ^ 2 + CSng(B) ^ 2)
        ÇEVRE = A + B + HIPOTENUS
        ' The two legs are perpendicular, so half their product is the area: 3 * 4 / 2 = 6.
        ALAN = A * B / 2

        ' The three message boxes are modal and appear one after another in this order.
        MsgBox("HİPOTENÜS=" & HIPOTENUS)
        MsgBox("ÇEVRE=" & ÇEVRE)
        MsgBox("ALAN=" & ALAN)
    End Sub

    Function KONU01()
        Dim myString As String
        ' The RTF is joined from literal pieces, and its \cf codes pick colours from the colour
        ' table to highlight keywords, type names and strings in a listing of the Button1_Click
        ' code.
        myString = "{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}" &
                  "{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}" &
                  "\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 DIKUCGEN_INPUTBOX\cf3\par " &
                  "\par " &
                  " \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par " &
                  "  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par " &
                  "  \cf1 Dim\cf3  A, B, HIPOTENUS, \f1\'c7\f0 EVRE, ALAN \cf1 As\cf3  \cf1 Single\cf3\par " &
                  "\par " &
                  "  A = \cf1 CSng\cf3 (InputBox(\cf5 ""A DE\f2\u286?\f0 ER\f2\u304?\f0 N\f2\u304?\f0  G\f2\u304?\f0 R\f2\u304?\f0 N\f2\u304?\f0 Z""\cf3 , \cf5 ""UYARI""\cf3 , 3))\par " &
                  "  \cf1 If\cf3  Err.Number <> 0 \cf1 Then\cf3  \cf1 Exit\cf3  \cf1 Sub\cf3\par " &
                  "  B = \cf1 CSng\cf3 (InputBox(\cf5 ""B DE\f2\u286?\f0 ER\f2\u304?\f0 N\f2\u304?\f0  G\f2\u304?\f0 R\f2\u304?\f0 N\f2\u304?\f0 Z""\cf3 , \cf5 ""UYARI""\cf3 , 4))\par " &
                  "  \cf1 If\cf3  Err.Number <> 0 \cf1 Then\cf3  \cf1 Exit\cf3  \cf1 Sub\cf3\par " &
                  "\par " &
                  "  HIPOTENUS = \cf4 Math\cf3 .Sqrt(A ^ 2 + \cf1 CSng\cf3 (B) ^ 2)\par " &
                  "  \f1\'c7\f0 EVRE = A + B + HIPOTENUS\par " &
                  "  ALAN = A * B / 2\par " &
                  "\par " &
                  "  MsgBox(\cf5 ""H\f2\u304?\f0 POTEN\f1\'dc\f0 S=""\cf3  & HIPOTENUS)\par " &
                  "  MsgBox(\cf5 ""\f1\'c7\f0 EVRE=""\cf3  & \f1\'c7\f0 EVRE)\par " &
                  "  MsgBox(\cf5 ""ALAN=""\cf3  & ALAN)\par " &
                  " \cf1 End\cf3  \cf1 Sub\cf3\par " &
                  "\par " &
                  "\pard\cf1 End\cf3  \cf1 Class\cf0\highlight0\f3\fs29\par " &
                  "}"
        ' No return type is declared, so the caller gets the string as Object and assigns it to
        ' the Rtf property.
        Return myString
    End Function

    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = KONU01()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.7
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "DIK UCGEN-INPUTBOX.DOC"
        ' FORM_CALL is given this form's name, and the dialog is set up fully before Show.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub

End Class
